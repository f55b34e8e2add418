' Reads reminders from a text file beside the executable into two parallel combo boxes when the
' form loads, with long-form dates in one and their texts in the other. Choosing a date then shows
' its text and how many days remain until it or have passed since it.
Imports System.IO

Public Class frmRemindersList
    Private TargetPath As String

    Private Sub frmRemindersList_Load() Handles MyBase.Load
        ' The file sits in the program's start folder, so which file is read depends on where the
        ' executable runs.
        TargetPath = Path.Combine(Application.StartupPath, "db.text")
        ' A missing file leaves the list empty.
        Try
            Dim fileText As String
            fileText = My.Computer.FileSystem.ReadAllText(TargetPath)

            Dim dbLines As String()
            ' Splits on CRLF only, so a file with bare LF line endings yields a single element.
            dbLines = Split(fileText, vbCrLf)

            Dim strLines As New List(Of String)

            For i As Integer = 0 To dbLines.Length - 1
                Try
                    ' Blank and whitespace-only lines are dropped, so they don't shift the
                    ' date/text pairing.
                    If Not dbLines(i) = vbNewLine And Not dbLines(i).Trim = "" And Not dbLines(i) = vbCr And Not dbLines(i) = vbLf And Not dbLines(i) = vbCrLf Then
                        strLines.Add(dbLines(i))
                    End If
                Catch ex As Exception
                End Try
            Next

            ' Lines alternate: a date, then its text; both lists share one index.
            ' A pair whose date can't be read is skipped, and the rest are still listed.
            For i As Integer = 0 To strLines.Count - 1 Step 2
                Try
                    cboList.Items.Add(FormatDateTime(CDate(strLines(i)), DateFormat.LongDate))
                    cboTexts.Items.Add(strLines(i + 1))
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboList_SelectedIndexChanged() Handles cboList.SelectedIndexChanged
        On Error Resume Next
        txtText.Text = cboTexts.Items(cboList.SelectedIndex)
        ' DateDiff counts from the date to today, so it is negative for future dates: a date three
        ' days ahead gives -3, shown as "3 Days to go."
        If DateDiff(DateInterval.Day, CDate(cboList.Text), Today) < 0 Then
            lblDays.Text = DateDiff(DateInterval.Day, CDate(cboList.Text), Today) * -1 & " Days to go."
        ElseIf DateDiff(DateInterval.Day, CDate(cboList.Text), Today) = 0 Then
            lblDays.Text = "It's on today !"
        Else
            lblDays.Text = DateDiff(DateInterval.Day, CDate(cboList.Text), Today) & " Days Past."
        End If
    End Sub
End Class

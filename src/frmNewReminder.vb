' Edits one reminder per date, stored in db.text beside the executable as alternating lines of a
' date and its one-line text. Load_Texts reads and filters that file for every other routine.
' Show_Text fills the text box and sets the buttons for the date chosen in the picker or the
' calendar, which keep each other in step. Save appends an entry; update deletes the date's entry
' and then appends; delete rewrites the file without that pair.
Imports System.IO

Public Class frmNewReminder
    ''' <summary>
    ''' Content holds both the file text read by Load_Texts and the entry being written.
    ''' </summary>
    Dim TargetPath As String
    Dim Content As String


    Private Sub Me_Load() Handles MyBase.Load
        dtpDate.MinDate = Today
        MyCalendar.MinDate = Today
        TargetPath = Path.Combine(Application.StartupPath, "db.text")
        Call Show_Text()
    End Sub


    Private Sub btnUpdate_Click() Handles btnUpdate.Click
        Dim strTextContents As String = txtText.Text
        Dim Txts As List(Of String) = Load_Texts()
        If Trim(strTextContents) <> "" Then
            ' Deleting first leaves at most one entry for the date, and the list is reloaded
            ' because the file changed. Load_Texts and the delete both clear the text box, which
            ' is why the text was captured above and is restored below.
            btnDelete_Click()
            Txts = Load_Texts()
            ' Line breaks become spaces so each entry stays two lines, and a leading vbCrLf is
            ' added only when entries already exist.
            If Txts.Count = 0 Then
                Content = dtpDate.Value.Date & vbCrLf + strTextContents.Replace(vbCrLf, Space(1)).Trim
            Else
                Content = vbCrLf & dtpDate.Value.Date & vbCrLf + strTextContents.Replace(vbCrLf, Space(1)).Trim
            End If
            Dim MyFile As StreamWriter = File.AppendText(TargetPath)
            MyFile.Write(Content)
            MyFile.Close()
            txtText.Text = strTextContents
        Else
            MessageBox.Show("Please write text for reminder.", "Provide Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnSave_Click() Handles btnSave.Click
        Dim strTextContents As String = txtText.Text
        Dim Txts As List(Of String) = Load_Texts()

        If Trim(strTextContents) <> "" Then
            If Txts.Count = 0 Then
                Content = dtpDate.Value.Date & vbCrLf + strTextContents.Replace(vbCrLf, Space(1)).Trim
            Else
                Content = vbCrLf & dtpDate.Value.Date & vbCrLf + strTextContents.Replace(vbCrLf, Space(1)).Trim
            End If

            Dim MyFile As StreamWriter = File.AppendText(TargetPath)
            MyFile.Write(Content)
            MyFile.Close()
            txtText.Text = strTextContents
            btnSave.Enabled = False
            btnDelete.Enabled = True
            btnUpdate.Enabled = True
        Else
            MessageBox.Show("Please write text for reminder.", "Provide Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub btnDelete_Click() Handles btnDelete.Click
        Dim Txts As List(Of String)
        Dim FoundIndex As Integer = -1
        Dim OutPut As String
        Txts = Load_Texts()
        OutPut = ""
        Try
            ' Only even indexes hold dates; a line that CDate cannot parse is skipped by the inner
            ' Catch.
            For index = 0 To Txts.Count - 1 Step 2
                Try
                    If CDate(Txts(index)) = dtpDate.Value.Date Then
                        FoundIndex = index
                        Exit For
                    End If
                Catch
                    'Nothing
                End Try
            Next
        Catch
            'Nothing
        End Try

        Try
            If FoundIndex > -1 Then
                For index = 0 To Txts.Count - 1
                    ' Keeps every line except the found date and the text after it.
                    If Not ((index = FoundIndex) Or (index = FoundIndex + 1)) Then
                        If OutPut = "" Then
                            OutPut = Txts(index)
                        Else
                            OutPut = OutPut & vbCrLf & Txts(index)
                        End If
                    End If
                Next
                ' The file is recreated from OutPut. When no date matches, the file is untouched
                ' but the text box is still cleared.
                My.Computer.FileSystem.DeleteFile(TargetPath)
                Dim MyFile As StreamWriter = File.AppendText(TargetPath)
                MyFile.Write(OutPut)
                MyFile.Close()
            End If
            txtText.Text = ""
        Catch
            'Nothing
        End Try
    End Sub

    Private Function Load_Texts() As List(Of String)
        Dim Txts As New List(Of String)
        txtText.Text = ""
        ' A missing file gives no notes; blank lines are dropped so dates and texts alternate.
        Try
            Content = My.Computer.FileSystem.ReadAllText(TargetPath)
            Dim arr() As String = Split(Content, vbCrLf)
            For index = 0 To arr.Length - 1
                Try
                    If (arr(index) <> vbCrLf) And (arr(index).Trim() <> "") And (arr(index) <> vbCr) And _
                       (arr(index) <> vbLf) And (arr(index) <> vbNewLine) Then
                        Txts.Add(arr(index))
                    End If
                Catch
                    'Nothing
                End Try

            Next
        Catch
            'Nothing
        End Try

        Return Txts
    End Function

    Private Sub Show_Text()
        Dim Txts As List(Of String) = Load_Texts()
        ' A match enables update and delete and stops. Otherwise save is enabled. With no entries,
        ' the button states stay as they were.
        For index As Int16 = 0 To Txts.Count - 1 Step 2
            Try
                If CDate(Txts(index)) = dtpDate.Value.Date Then
                    txtText.Text = Txts(index + 1)
                    btnDelete.Enabled = True
                    btnUpdate.Enabled = True
                    btnSave.Enabled = False
                    Exit For
                Else
                    btnSave.Enabled = True
                    btnDelete.Enabled = False
                    btnUpdate.Enabled = False
                End If
            Catch
                'Nothing
            End Try
        Next

    End Sub

    Private Sub Calendar_DateChanged() Handles MyCalendar.DateChanged
        ' Setting dtpDate raises its ValueChanged, which syncs the calendar and reloads the text.
        dtpDate.Value = MyCalendar.SelectionRange.Start
    End Sub

    Private Sub dtpDate_ValueChanged() Handles dtpDate.ValueChanged
        MyCalendar.SetDate(dtpDate.Value)
        Call Show_Text()
    End Sub

    Private Sub txtText_TextChanged() Handles txtText.TextChanged
        ' Save needs more than two non-blank characters. This also runs when Load_Texts or
        ' Show_Text sets the text.
        If (txtText.Text.Trim <> "") And (txtText.Text.Trim.Length > 2) Then
            btnSave.Enabled = True
        Else
            btnSave.Enabled = False
        End If
    End Sub
End Class

''' <summary>
''' Shows a random line from Quotes.txt in the startup folder, in a borderless bar across the top of
''' the primary screen's working area. Load reads the file into Quotes and shows the first pick.
''' Shown then starts tmrChange, and both its Tick and a click on the label pick again from that
''' same array. A context menu copies, freezes, pins on top or quits, and the bar turns opaque under
''' the mouse and faint when the mouse leaves.
''' </summary>
Public Class frmQuote
    Dim Randomizer As New Random
    Dim Quotes() As String
    Private Sub Load_Quotes()
        ' If the file can't be read, the error reaches Load's exit path, which shows it.
        Quotes = System.IO.File.ReadAllLines(Application.StartupPath & "\Quotes.txt")
    End Sub

    Private Sub frmQuote_Load() Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Top = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Top
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width
        Me.Left = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Left

        Dim Temp As Integer

        Try
            Call Load_Quotes()

            ' Next(n) returns 0 to n - 1, so every line can be picked; an empty file gives Next(0)
            ' = 0, and Quotes(0) then throws into the Catch below.
            Temp = Randomizer.Next(Quotes.Length)
            ' vbProperCase capitalises each word's first letter and lowers the rest, so "the BEST
            ' way" becomes "The Best Way".
            lblQuote.Text = StrConv(Quotes(Temp), vbProperCase)
        Catch ex As Exception
            MessageBox.Show("Error Occured -> " & ControlChars.NewLine & ex.Message, "Application will exit !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
            Me.Close()
        End Try
    End Sub

    Private Sub frmQuote_Shown() Handles Me.Shown
        tmrChange.Enabled = True
    End Sub

    Private Sub lblQuote_Click() Handles lblQuote.Click
        ' Restarting the timer gives a clicked quote a full ten seconds on screen; a frozen bar
        ' stays frozen.
        Dim Running As Boolean = tmrChange.Enabled
        tmrChange.Stop()
        Call tmrChange_Tick()
        tmrChange.Enabled = Running
    End Sub

    Private Sub Quit_Click() Handles Quit.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub tmrChange_Tick() Handles tmrChange.Tick
        Dim Temp As Integer

        Temp = Randomizer.Next(Quotes.Length)
        lblQuote.Text = StrConv(Quotes(Temp), vbProperCase)
    End Sub

    Private Sub OnTop_Click() Handles OnTop.Click
        If Me.TopMost Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If
    End Sub

    Private Sub cmsFreze_Click() Handles cmsFreze.Click
        If tmrChange.Enabled Then
            tmrChange.Enabled = False
            ' The menu text names what the next click will do.
            cmsFreze.Text = "Unfreeze"
        Else
            tmrChange.Enabled = True
            cmsFreze.Text = "Freeze"
        End If
    End Sub

    Private Sub Quote_HighLight() Handles lblQuote.MouseHover
        On Error Resume Next
        Me.Opacity = 1
    End Sub

    Private Sub Quote_Dim() Handles lblQuote.MouseLeave
        On Error Resume Next
        Me.Opacity = 0.25
    End Sub

    Private Sub Copy_Click() Handles cmsCopy.Click
        ' A blank quote leaves the clipboard as it was, since it can't hold empty text.
        If lblQuote.Text <> "" Then Clipboard.SetText(lblQuote.Text)
    End Sub
End Class

' Places the form at the right edge of the primary screen's working area, vertically centred, then
' loads a GIF from the application folder named after today's phase value. If the image fails to
' load, the form shows the error and closes. Hovering the image makes the form opaque, and leaving
' it dims the form.
Imports System.IO
Imports Microsoft.VisualBasic.DateAndTime

Public Class frmMoon

    Private Sub frmMoon_Load() Handles MyBase.Load
        With Me
            .Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
            .Top = CInt(Screen.PrimaryScreen.WorkingArea.Height / 2) - (Me.Height / 2)
        End With
        Dim MoonPic As String = MoonPhase(Today)
        Try
            myImg.Load(Path.Combine(Application.StartupPath, MoonPic.Replace("\", Path.DirectorySeparatorChar) & ".gif"))
        Catch ex As Exception
            MessageBox.Show("Error Occured -> " & vbCrLf & ex.Message, "Application will exit !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    Public Function MoonPhase(ByVal dInDate As Date) As String
        Dim dblFrac As Double
        Dim grImage As String
        Dim lngDays As Long
        lngDays = DateDiff("d", "January 1, 2001", dInDate)
        ' Day 0 gives 0.20439731. Its rounded integer 0 is removed, 0.204×360 rounds to 74, which
        ' is halved to 37 and doubled back, so the name is Moon\m074.
        dblFrac = 0.20439731 + lngDays * 0.03386319269
        lngDays = CLng(dblFrac)
        dblFrac -= lngDays
        lngDays = CLng(dblFrac * 360)
        ' CLng rounds, so the fraction left can be negative.
        If lngDays < 0 Then lngDays += 360
        lngDays \= 2

        If lngDays * 2 < 10 Then
            grImage = "Moon\m00" & lngDays * 2
        ElseIf lngDays * 2 < 100 Then
            grImage = "Moon\m0" & lngDays * 2
        Else
            grImage = "Moon\m" & lngDays * 2
        End If

        Return grImage

    End Function

    Private Sub Moon_Highlight() Handles myImg.MouseHover
        On Error Resume Next
        Me.Opacity = 1.0#
    End Sub

    Private Sub Moon_Dim() Handles myImg.MouseLeave
        On Error Resume Next
        Me.Opacity = 0.25#
    End Sub
End Class

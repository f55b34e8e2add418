''' <summary>
''' Checks the image path frmMoon.MoonPhase gives for fixed dates, and that a shown form has an
''' image in myImg.
''' </summary>
Public Class MoonTests

    <Theory>
    <InlineData(2001, 1, 1, "Moon\m074")>
    <InlineData(2026, 12, 13, "Moon\m044")>
    <InlineData(2026, 12, 9, "Moon\m356")>
    <InlineData(2026, 12, 10, "Moon\m008")>
    Public Sub MoonPhaseNamesTheEvenImageOfTheDay(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer, ByVal Expected As String)
        Using Moon As New frmMoon
            Assert.Equal(Expected, Moon.MoonPhase(New Date(Year, Month, Day)))
        End Using
    End Sub

    <Fact>
    Public Sub LoadingShowsTodaysImage()
        ' ShowForm first copies the shipped Moon images beside the test host, where the form reads
        ' its data files.
        Using Moon = ShowForm(Of frmMoon)()
            Assert.False(Moon.IsDisposed)
            Assert.NotNull(CType(Part(Moon, "myImg"), PictureBox).Image)
        End Using
    End Sub
End Class

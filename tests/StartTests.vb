<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests share the data files beside the test host and Application.OpenForms, so the assembly
''' attribute above runs them one at a time.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LoadFormsPutsUpQuoteBarMoonAndTodaysNote()
        LayData(Today.ToShortDateString(), "Water the plants")
        modFun.LoadForms()
        Try
            Dim Shown = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
            Assert.Single(Shown.OfType(Of frmQuote)())
            Assert.Single(Shown.OfType(Of frmMoon)())
            Dim Note As frmReminder = Assert.Single(Shown.OfType(Of frmReminder)())
            Assert.Equal("Water the plants", CType(Part(Note, "txtText"), TextBox).Text)
        Finally
            ' Every open form is disposed, so later tests start with none of these forms showing.
            For Each Opened In Application.OpenForms.Cast(Of Form)().ToList()
                Opened.Dispose()
            Next
        End Try
    End Sub
End Class

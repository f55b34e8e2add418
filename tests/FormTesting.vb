Imports System.Reflection

''' <summary>
''' Lays the program's data files where its forms read them (beside the test host, which is
''' Application.StartupPath in a test run) and reaches the forms' private parts by name.
''' </summary>
Public Module FormTesting

    Public Function DataPath(ByVal Name As String) As String
        Return Path.Combine(Application.StartupPath, Name)
    End Function

    ''' <summary>Copies the shipped Quotes.txt and Moon images, and writes db.text from the given lines.</summary>
    Public Sub LayData(ByVal ParamArray DbLines() As String)
        Dim Shipped As String = AppDomain.CurrentDomain.BaseDirectory
        File.Copy(Path.Combine(Shipped, "Quotes.txt"), DataPath("Quotes.txt"), True)
        Directory.CreateDirectory(DataPath("Moon"))
        For Each Image In Directory.GetFiles(Path.Combine(Shipped, "Moon"))
            File.Copy(Image, DataPath(Path.Combine("Moon", Path.GetFileName(Image))), True)
        Next
        File.WriteAllText(DataPath("db.text"), String.Join(vbCrLf, DbLines))
    End Sub

    ''' <summary>Lays the data files, with db.text from the given lines, and shows a new form of type T.</summary>
    Public Function ShowForm(Of T As {Form, New})(ByVal ParamArray DbLines() As String) As T
        LayData(DbLines)
        Dim Shown As New T
        Shown.Show()
        Application.DoEvents()
        Return Shown
    End Function

    ''' <summary>A form's control, timer or menu item, by the name its designer gives it.</summary>
    Public Function Part(ByVal Owner As Object, ByVal Name As String) As Object
        Return Owner.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner)
    End Function

    ''' <summary>Clicks a control that has no PerformClick, such as a label.</summary>
    Public Sub ClickOn(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>Hands the next modal dialog that opens on this thread to Answer, which must close it.</summary>
    Public Sub WhenDialogOpens(ByVal Answer As Action(Of Form))
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub()
                                   Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                   If Dialog IsNot Nothing Then
                                       Watch.Dispose()
                                       Answer(Dialog)
                                   End If
                               End Sub
        Watch.Start()
    End Sub
End Module

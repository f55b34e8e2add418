''' <summary>
''' Drives frmWinBoost against the ServiceController class of System.ServiceProcess, which keeps
''' every service as a tab-separated line of services.txt beside the test host. Each test first
''' writes that table through OpenWinBoost, then presses the form's buttons and checks lvServices,
''' lblCounter and txtError, and the table itself through StatusInTable. Column reads lvServices by
''' index: 0 holds display names, 1 service names and 2 statuses. The last test starts a real
''' process and ends it through the process list.
''' </summary>
Public Class WinBoostTests

    ''' <summary>Writes the stand-in's services table (name, display name, status) and opens Win Booster.</summary>
    Private Function OpenWinBoost(ByVal ParamArray Services()() As String) As frmWinBoost
        ' Each row gets a fourth field, Win32OwnProcess, a name the ServiceType property can parse
        ' into its enum.
        File.WriteAllLines(DataPath("services.txt"), Services.Select(Function(s) String.Join(vbTab, s(0), s(1), s(2), "Win32OwnProcess")))
        Dim Booster As New frmWinBoost
        Booster.Show()
        Return Booster
    End Function

    Private Function StatusInTable(ByVal Name As String) As String
        ' Reads the status straight from the table, which Start and Stop rewrite with the status's
        ' name, such as Running or Stopped.
        Return File.ReadAllLines(DataPath("services.txt")).Select(Function(l) l.Split(vbTab)).First(Function(f) f(0) = Name)(2)
    End Function

    Private Function Column(ByVal Booster As frmWinBoost, ByVal Index As Integer) As String()
        Return CType(Part(Booster, "lvServices"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(Index).Text).ToArray()
    End Function

    Private Sub SelectService(ByVal Booster As frmWinBoost, ByVal Name As String)
        For Each Row As ListViewItem In CType(Part(Booster, "lvServices"), ListView).Items
            ' Selects the row whose service-name column matches and deselects every other row.
            Row.Selected = Row.SubItems(1).Text = Name
        Next
    End Sub

    <Fact>
    Public Sub ServiceManagerListsEveryServiceWithTheRunningCount()
        Using Booster = OpenWinBoost({"Spooler", "Print Spooler", "Running"}, {"Messenger", "Messenger", "Stopped"}, {"Dhcp", "DHCP Client", "Running"})
            ' Rows come out ordered by display name, not in the table's order.
            Assert.Equal({"DHCP Client", "Messenger", "Print Spooler"}, Column(Booster, 0))
            Assert.Equal({"Dhcp", "Messenger", "Spooler"}, Column(Booster, 1))
            Assert.Equal({"Running", "Stopped", "Running"}, Column(Booster, 2))
            Assert.Equal("Running Services 2 of 3", CType(Part(Booster, "lblCounter"), Label).Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartAndStopActOnTheSelectedServiceOnlyInTheRightState()
        Using Booster = OpenWinBoost({"Spooler", "Print Spooler", "Running"}, {"Messenger", "Messenger", "Stopped"})
            Dim Message As TextBox = Part(Booster, "txtError")
            ' Messenger starts as Stopped, so Start runs it and the counter rises to 2 of 2.
            SelectService(Booster, "Messenger")
            CType(Part(Booster, "btnStart2"), Button).PerformClick()
            Assert.Equal("Running", StatusInTable("Messenger"))
            Assert.Equal({"Running", "Running"}, Column(Booster, 2))
            Assert.Equal("Running Services 2 of 2", CType(Part(Booster, "lblCounter"), Label).Text)
            SelectService(Booster, "Spooler")
            CType(Part(Booster, "btnStart2"), Button).PerformClick()
            Assert.Equal("You are trying to start a service which is already RUNNING .", Message.Text)

            ' The service is selected again before each press, so the test does not rest on a
            ' selection surviving the list's update.
            SelectService(Booster, "Spooler")
            CType(Part(Booster, "btnStop2"), Button).PerformClick()
            Assert.Equal("Stopped", StatusInTable("Spooler"))
            Assert.Equal("Running Services 1 of 2", CType(Part(Booster, "lblCounter"), Label).Text)
            SelectService(Booster, "Spooler")
            CType(Part(Booster, "btnStop2"), Button).PerformClick()
            Assert.Equal("You are trying to stop a service which is already STOPPED .", Message.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ColumnClickSortsBothWaysAndTheOrderOutlivesARefresh()
        Using Booster = OpenWinBoost({"Spooler", "Print Spooler", "Running"}, {"Alerter", "Alerter", "Stopped"}, {"Dhcp", "DHCP Client", "Running"})
            Dim List As ListView = Part(Booster, "lvServices")
            Dim ClickColumn = Sub(Index As Integer) GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {New ColumnClickEventArgs(Index)})
            ClickColumn(2)
            ' A first click on a column sorts ascending by its text, so Running comes before
            ' Stopped; a second click on column 1 reverses that order.
            Assert.Equal({"Running", "Running", "Stopped"}, Column(Booster, 2))
            ClickColumn(1)
            Assert.Equal({"Alerter", "Dhcp", "Spooler"}, Column(Booster, 1))
            ClickColumn(1)
            Assert.Equal({"Spooler", "Dhcp", "Alerter"}, Column(Booster, 1))
            CType(Part(Booster, "btnServiceRefresh"), Button).PerformClick()
            ' DoEvents runs posted work, such as the re-sort SortableListView queues with
            ' BeginInvoke when it compares rows that still lack the sorted column.
            Application.DoEvents()
            Assert.Equal({"Spooler", "Dhcp", "Alerter"}, Column(Booster, 1))
        End Using
    End Sub

    <Fact>
    Public Sub StopAndStartActOnEachListedServiceAndSwapTheButtons()
        LayData(Today.ToShortDateString(), "A note, so that the stop's LoadForms shows no message box")
        Using Booster = OpenWinBoost({"Alerter", "Alerter", "Running"}, {"Spooler", "Print Spooler", "Running"}, {"Dhcp", "DHCP Client", "Running"})
            Dim StopButton As Button = Part(Booster, "btnStop"), StartButton As Button = Part(Booster, "btnStart")
            StopButton.PerformClick()
            Assert.Equal({"Stopped", "Stopped", "Running"}, {StatusInTable("Alerter"), StatusInTable("Spooler"), StatusInTable("Dhcp")})
            Assert.True(StartButton.Enabled)
            Assert.False(StopButton.Enabled)
            ' The stop's LoadForms leaves a frmQuote among the open forms.
            Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is frmQuote)

            StartButton.PerformClick()
            Assert.Equal({"Running", "Running"}, {StatusInTable("Alerter"), StatusInTable("Spooler")})
            Assert.False(StartButton.Enabled)
            Assert.True(StopButton.Enabled)
            ' The list is sorted, so its last name is tried last: a service the table lacks.
            Assert.Equal("Service xmlprov was not found on computer '.'.", CType(Part(Booster, "txtError"), TextBox).Text)
        End Using
        ' Forms put up by LoadForms are disposed so later tests start without them.
        For Each Opened In Application.OpenForms.Cast(Of Form)().ToList()
            Opened.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub KillEndsTheSelectedProcessAndNothingSelectedShowsTheError()
        Dim Name As String = "wbkill" & Process.GetCurrentProcess().Id
        Dim Program As String = Path.Combine(Path.GetTempPath(), Name)
        ' A copy of the sleep program under a name unique to this test run gives a process the
        ' list can find by name without touching any other.
        File.Copy("/bin/sleep", Program, True)
        Dim Victim As Process = Process.Start(Program, "60")
        ' Waits up to 5 seconds for the started process to report the copy's name.
        Threading.SpinWait.SpinUntil(Function() Victim.ProcessName = Name, 5000)
        Using Booster = OpenWinBoost({"Spooler", "Print Spooler", "Running"})
            Dim Processes As ListBox = Part(Booster, "lbProcess"), Message As TextBox = Part(Booster, "txtError")
            ' The second tab is selected before its process controls are used.
            CType(Part(Booster, "tabContainer"), TabControl).SelectedIndex = 1
            CType(Part(Booster, "btnKill"), Button).PerformClick()
            ' Kill with no process selected fills txtError with the null-reference message; Clear
            ' then empties it.
            Assert.StartsWith("Object reference not set to an instance of an object", Message.Text)
            CType(Part(Booster, "btnClear"), Button).PerformClick()
            Assert.Equal("", Message.Text)

            ' Refresh fills lbProcess with process names, so the copy can be selected by its name
            ' string.
            CType(Part(Booster, "btnRefresh"), Button).PerformClick()
            Processes.SelectedItem = Name
            CType(Part(Booster, "btnKill"), Button).PerformClick()
            ' The kill must end the process within 5 seconds, and the list must no longer hold its
            ' name.
            Assert.True(Victim.WaitForExit(5000))
            Assert.DoesNotContain(Name, Processes.Items.Cast(Of String)())
        End Using
        ' The copied program is deleted once its process has exited.
        File.Delete(Program)
    End Sub
End Class

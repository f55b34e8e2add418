' A Windows Forms tool that lists running processes and local Windows services, ends processes by
' name, and starts or stops services. Services can come from a fixed list in lbServices or from
' the rows selected in lvServices. All actions share txtError as a log: some append a line, others
' replace the whole text. Load, btnRefresh and the service buttons rebuild the views afterwards,
' so lvServices and lblCounter show the state after each change.
Imports System
Imports System.ServiceProcess
Imports WallpaperChanger.modFun

Public Class frmWinBoost

    Private Sub btnKill_Click() Handles btnKill.Click
        Try
            ' With no selection, SelectedItem is Nothing and ToString throws; the Catch below
            ' shows that message instead.
            killProcess(lbProcess.SelectedItem.ToString)

        Catch ex As Exception
            txtError.Text = ex.Message
        End Try
        ' Runs after either outcome, so a process that was ended drops out of lbProcess.
        List_Process()
    End Sub

    Friend Sub btnStart_Click() Handles btnStart.Click
        ' On Error Resume Next moves past any failing statement, so the buttons still swap even if
        ' a start fails.
        On Error Resume Next
        txtError.Text = "Starting services ..."
        Dim cService As String
        ' Each entry is passed to StartService, which looks it up by ServiceName rather than
        ' DisplayName.
        For Each cService In lbServices.Items
            StartService(cService)
        Next
        btnStop.Enabled = True
        btnStart.Enabled = False
    End Sub

    Friend Sub btnStop_Click() Handles btnStop.Click
        txtError.Text = "Stopping services ..."
        Dim cService As String
        For Each cService In lbServices.Items
            Try
                StopService(cService)
            Catch ex As Exception
                txtError.Text = ex.Message
            End Try
        Next

        btnStart.Enabled = True
        btnStop.Enabled = False
        txtError.Text = "Services stopped."

        ' killProcess begins by emptying txtError, so the stop messages written above are replaced
        ' by its own result.
        killProcess("ctfmon")

        LoadForms()
    End Sub

    Private Sub btnClear_Click() Handles btnClear.Click
        txtError.Text = ""

    End Sub

    Private Sub Me_Load() Handles MyBase.Load
        List_Process()
    End Sub
    Private Sub StopService(ByVal ServiceName As String)
        Try

            Dim oService As New ServiceController
            ' "." selects the local machine.
            oService.MachineName = "."
            oService.ServiceName = ServiceName
            If oService.Status = ServiceControllerStatus.Running And oService.CanStop Then
                oService.Stop()
            End If

            ' Stop() only sends the request. The line is appended unless the status reads
            ' StopPending, so a service that was not running also gets "stopped".
            If oService.Status = ServiceControllerStatus.StopPending Then
            Else
                txtError.Text = txtError.Text & vbNewLine & ServiceName & " service stopped."
            End If
        Catch ex As Exception
            ' An error replaces the whole log rather than appending to it.
            txtError.Text = "Error " & ex.Message
        End Try
    End Sub

    Private Sub StartService(ByVal ServiceName As String)
        ' Lets the form repaint and handle input between services when btnStart_Click calls this
        ' in a loop.
        Application.DoEvents()
        Try
            Dim oService As New ServiceController
            oService.MachineName = "."
            oService.ServiceName = ServiceName

            ' Any status other than Running calls Start, including StartPending or Paused; if the
            ' service cannot start from that state, the Catch below reports it.
            If oService.Status <> ServiceControllerStatus.Running Then
                oService.Start()
            End If
            txtError.Text = txtError.Text & vbNewLine & ServiceName & " service started."
        Catch ex As Exception
            txtError.Text = ex.Message
        End Try
    End Sub
    Sub killProcess(ByRef strProcessToKill As String)
        Try
            Dim p() As Process
            Dim i As Integer
            txtError.Text = ""
            p = Process.GetProcesses
            For i = 0 To p.GetUpperBound(0)
                ' ProcessName has no ".exe", and every matching instance is ended. With none, the
                ' message stays empty.
                If p(i).ProcessName = strProcessToKill Then
                    p(i).Kill()
                    txtError.Text = strProcessToKill & " Killed."
                End If
            Next
        Catch ex As Exception
            txtError.Text = ex.Message
        End Try
    End Sub

    Private Sub List_Process()
        lbProcess.Items.Clear()
        Dim processlist() As Process = Process.GetProcesses()
        Dim p As Process
        For Each p In processlist
            ' A process that ends while the list is read, such as one just killed, has no name left
            ' to read under Mono, and is left out.
            Try
                lbProcess.Items.Add(p.ProcessName)
            Catch
            End Try
        Next


        Dim ctlServices() As ServiceController = ServiceController.GetServices
        Dim lviItem As ListViewItem
        Try
            Dim ctlService As ServiceController
            For Each ctlService In ctlServices
                lviItem = lvServices.Items.Add(ctlService.DisplayName)
                lviItem.SubItems.Add(ctlService.ServiceName)
                lviItem.SubItems.Add(ctlService.Status.ToString)
                lviItem.SubItems.Add(ctlService.ServiceType.ToString)
            Next
        Catch ex As Exception
            MessageBox.Show("Could not initialize Windows Service engine.  Restarting your computer may work", "Fatal Error: " + ex.Source)
        End Try
        ' Because List_Services runs here, Load and btnRefresh also rebuild the service view and
        ' the counter.
        List_Services()
    End Sub




    Private Sub List_Services()
        lvServices.Items.Clear()

        Dim ctlServices() As ServiceController
        Dim intRunningServices As Integer
        Dim intAllServices As Integer
        Try
            ctlServices = ServiceController.GetServices


            Dim ctlService As ServiceController


            For Each ctlService In ctlServices
                ' Columns are display name, service name and status; btnStart2_Click and
                ' btnStop2_Click read SubItems(1) and SubItems(2) by that order.
                AddItem(lvServices, ctlService.DisplayName, ctlService.ServiceName, ctlService.Status.ToString)

                If ctlService.Status.ToString = "Running" Then
                    intRunningServices = intRunningServices + 1
                End If

                intAllServices = intAllServices + 1

            Next


        Catch ex As Exception

            MessageBox.Show(ex.Message, "Fatal Error: " + ex.Source)

        End Try

        ' If GetServices throws, both counts stay 0; with 45 of 120 running, the label reads
        ' "Running Services 45 of 120".
        lblCounter.Text = "Running Services " & intRunningServices & " of " & intAllServices
    End Sub

    ''' <summary>
    ''' SubItems(0) is the item's own text, so the two added sub-items land at indices 1 and 2.
    ''' </summary>
    Private Function AddItem(ByVal slvw As SortableListView, ByVal DisplayName As String, ByVal SvcName As String, ByVal SvcState As String) As ListViewItem

        Dim lviItem As ListViewItem
        lviItem = slvw.Items.Add(DisplayName)
        lviItem.SubItems.Add(SvcName)
        lviItem.SubItems.Add(SvcState)
        Return lviItem

    End Function

    Private Sub btnRefresh_Click() Handles btnRefresh.Click
        List_Process()
    End Sub

    Private Sub btnServiceRefresh_Click() Handles btnServiceRefresh.Click
        List_Services()
    End Sub

    Private Sub btnStart2_Click() Handles btnStart2.Click
        Dim intIndex As Integer

        For Each intIndex In lvServices.SelectedIndices

            ' The status text comes from the last listing, not a live query; any other state, such
            ' as "Paused", gets the RUNNING message.
            If lvServices.Items.Item(intIndex).SubItems(2).Text = "Stopped" Then

                StartService(lvServices.Items.Item(intIndex).SubItems(1).Text)

            Else

                txtError.Text = "You are trying to start a service which is already RUNNING ."

            End If

        Next

        ' Rebuilding the list clears the selection and shows the new states.
        List_Services()
    End Sub

    Private Sub btnStop2_Click() Handles btnStop2.Click

        Dim intIndex As Integer
        For Each intIndex In lvServices.SelectedIndices

            ' Only rows whose listed status is "Running" are stopped; every other state gets the
            ' message below.
            If lvServices.Items.Item(intIndex).SubItems(2).Text = "Running" Then

                StopService(lvServices.Items.Item(intIndex).SubItems(1).Text)

            Else

                txtError.Text = "You are trying to stop a service which is already STOPPED ."

            End If

        Next
        List_Services()
    End Sub
End Class

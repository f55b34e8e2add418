' Stands in for the Windows Service Control Manager, which machines off Windows lack. The services
' are the lines of services.txt beside the program, each holding a service's name, display name,
' status and type, separated by tabs; Start and Stop write the new status back to the table.
Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        StopPending = 3
        Running = 4
    End Enum

    <Flags>
    Public Enum ServiceType
        Win32OwnProcess = 16
        Win32ShareProcess = 32
    End Enum

    Public Class ServiceController

        Public Property MachineName As String = "."
        Public Property ServiceName As String

        Private Shared Function TablePath() As String
            Return Path.Combine(Path.GetDirectoryName(Path.GetFullPath(Environment.GetCommandLineArgs()(0))), "services.txt")
        End Function

        Private Shared Function ReadTable() As List(Of String())
            Return File.ReadAllLines(TablePath()).Where(Function(Line) Line.Trim() <> "").Select(Function(Line) Line.Split(ControlChars.Tab)).ToList()
        End Function

        ''' <summary>This service's line of the table, split into its fields.</summary>
        Private Function Row(ByVal Table As List(Of String())) As String()
            Dim Found As String() = Table.FirstOrDefault(Function(Fields) String.Equals(Fields(0), ServiceName, StringComparison.OrdinalIgnoreCase))
            If Found Is Nothing Then Throw New InvalidOperationException("Service " & ServiceName & " was not found on computer '" & MachineName & "'.")
            Return Found
        End Function

        Public ReadOnly Property DisplayName As String
            Get
                Return Row(ReadTable())(1)
            End Get
        End Property

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                Return [Enum].Parse(GetType(ServiceControllerStatus), Row(ReadTable())(2))
            End Get
        End Property

        Public ReadOnly Property ServiceType As ServiceType
            Get
                Return [Enum].Parse(GetType(ServiceType), Row(ReadTable())(3))
            End Get
        End Property

        Public ReadOnly Property CanStop As Boolean
            Get
                Return Status = ServiceControllerStatus.Running
            End Get
        End Property

        Public Sub Start()
            WriteStatus(ServiceControllerStatus.Running)
        End Sub

        Public Sub [Stop]()
            WriteStatus(ServiceControllerStatus.Stopped)
        End Sub

        Private Sub WriteStatus(ByVal NewStatus As ServiceControllerStatus)
            Dim Table As List(Of String()) = ReadTable()
            Row(Table)(2) = NewStatus.ToString()
            File.WriteAllLines(TablePath(), Table.Select(Function(Fields) String.Join(ControlChars.Tab, Fields)))
        End Sub

        Public Shared Function GetServices() As ServiceController()
            Return ReadTable().Select(Function(Fields) New ServiceController With {.ServiceName = Fields(0)}).ToArray()
        End Function
    End Class
End Namespace

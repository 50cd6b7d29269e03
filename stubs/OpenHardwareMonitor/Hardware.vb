' Stand-in for the OpenHardwareMonitor library, which NuGet does not serve: only the members that
' EOLO calls, reading the temperatures from Linux hwmon. Each folder under the root
' (/sys/class/hwmon, or the folder named by HWMON_ROOT) has a "name" file and "tempN_input" files
' in thousandths of a degree; the folder of a CPU driver is one CPU hardware.
Namespace OpenHardwareMonitor.Hardware

    Public Enum HardwareType
        CPU
    End Enum

    Public Enum SensorType
        Temperature
    End Enum

    Public Interface ISensor
        ReadOnly Property SensorType As SensorType
        ReadOnly Property Value As Single?
    End Interface

    Public Interface IHardware
        ReadOnly Property HardwareType As HardwareType
        ReadOnly Property Sensors As ISensor()
        Sub Update()
    End Interface

    Public Class Computer
        Private Shared ReadOnly CpuDrivers As String() = {"coretemp", "k10temp", "cpu_thermal"}
        Private cpus As IHardware() = {}
        Private opened As Boolean

        Public Property CPUEnabled As Boolean
        Public Property GPUEnabled As Boolean

        ''' <summary>The CPU hardware found by Open, while CPUEnabled is set.</summary>
        Public ReadOnly Property Hardware As IHardware()
            Get
                Return If(CPUEnabled, cpus, New IHardware() {})
            End Get
        End Property

        ''' <summary>Finds the CPU hardware once; later calls keep it, as the library's Open does.</summary>
        Public Sub Open()
            If opened Then Return
            opened = True
            Dim root As String = If(Environment.GetEnvironmentVariable("HWMON_ROOT"), "/sys/class/hwmon")
            If Not Directory.Exists(root) Then Return
            cpus = Directory.GetDirectories(root).OrderBy(Function(d) d).
                Where(Function(d) File.Exists(Path.Combine(d, "name")) AndAlso CpuDrivers.Contains(File.ReadAllText(Path.Combine(d, "name")).Trim())).
                Select(Function(d) CType(New HwmonCpu(d), IHardware)).ToArray()
        End Sub

        ''' <summary>Lets the CPU hardware go; a later Open finds it again.</summary>
        Public Sub Close()
            opened = False
            cpus = {}
        End Sub
    End Class

    Friend Class HwmonCpu
        Implements IHardware

        Private ReadOnly sensorList As TempSensor()

        Public Sub New(folder As String)
            ' temp1_input, temp2_input, ... in the driver's order.
            sensorList = Directory.GetFiles(folder, "temp*_input").
                OrderBy(Function(f) Integer.Parse(Path.GetFileName(f).Substring(4).Split("_"c)(0))).
                Select(Function(f) New TempSensor(f)).ToArray()
        End Sub

        Public ReadOnly Property HardwareType As HardwareType Implements IHardware.HardwareType
            Get
                Return HardwareType.CPU
            End Get
        End Property

        Public ReadOnly Property Sensors As ISensor() Implements IHardware.Sensors
            Get
                Return sensorList
            End Get
        End Property

        ''' <summary>Reads every sensor's file again.</summary>
        Public Sub Update() Implements IHardware.Update
            For Each s In sensorList
                s.Read()
            Next
        End Sub
    End Class

    Friend Class TempSensor
        Implements ISensor

        Private ReadOnly file As String
        Private reading As Single?

        Public Sub New(file As String)
            Me.file = file
        End Sub

        Friend Sub Read()
            Dim millidegrees As Integer
            If Integer.TryParse(IO.File.ReadAllText(file).Trim(), millidegrees) Then
                reading = millidegrees / 1000.0F
            Else
                reading = Nothing
            End If
        End Sub

        Public ReadOnly Property SensorType As SensorType Implements ISensor.SensorType
            Get
                Return SensorType.Temperature
            End Get
        End Property

        Public ReadOnly Property Value As Single? Implements ISensor.Value
            Get
                Return reading
            End Get
        End Property
    End Class
End Namespace

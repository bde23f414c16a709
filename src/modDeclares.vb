Imports System.Drawing.Printing

''' <summary>
''' The program's shared state, its files and the helpers the forms call.
''' </summary>
Module modDeclares
    ''' <summary>The command database, filled by frmAddCommand from My.Resources.EasySetDB.</summary>
    Public oEasySetLst As New List(Of ClsCommands)
    ''' <summary>The commands ticked in frmAddCommand.</summary>
    Public oAddCommandLst As New List(Of ClsCommands)
    ''' <summary>The connected scanners, filled by DetectDevices.</summary>
    Public DeviceList As New List(Of ClsDevices)
    ''' <summary>The selected scanner in DeviceList, one-based; 0 when there is none.</summary>
    Public ActualDeviceIdx As Integer = 0
    ''' <summary>The value frmEditCommand hands back; empty when it was closed without Update.</summary>
    Public oEditReturnCommand As String = ""
    Public NewEditCommandValue As String = ""
    ''' <summary>True when frmDeleteMessage was answered with Yes.</summary>
    Public DeleteCommand As Boolean = False
    ''' <summary>The main window's location, where frmToast places itself.</summary>
    Public FormPointStartup As Point

    Public SettingsFile As New ClsIniFile(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "EasySetXpress", "Settings.ini"))

    ' frmPrinting writes a batch file that has zint make each barcode image here.
    Public ApplicationTempPath As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "EasySetXpress")).FullName
    Public BatchFileName As String = IO.Path.Combine(ApplicationTempPath, "Barcode.bat")
    Public ImageFileName As String = IO.Path.Combine(ApplicationTempPath, "Barcode.png")
    Public ErrorOutputFileName As String = IO.Path.Combine(ApplicationTempPath, "Barcode.txt")

    ''' <summary>
    ''' Runs the command interpreter cmd.exe with the arguments and waits until it ends. Its window
    ''' shows only when ShowWindow is True.
    ''' </summary>
    Public Sub ShellCommand(Arguments As String, ShowWindow As Boolean)
        Dim psi As New ProcessStartInfo("cmd.exe", Arguments)
        psi.UseShellExecute = False
        psi.CreateNoWindow = Not ShowWindow
        psi.WindowStyle = If(ShowWindow, ProcessWindowStyle.Normal, ProcessWindowStyle.Hidden)
        Using proc As Process = Process.Start(psi)
            proc.WaitForExit()
        End Using
    End Sub

    ''' <summary>
    ''' The printed width in cm of the CODE128 symbol for Command at an X-dimension of 0.423333 mm:
    ''' start, the reader-programming character of --init, 11 modules a character, the check
    ''' symbol, the 13-module stop and a 10-module quiet zone on each side.
    ''' </summary>
    Public Function Get1DWidth(Command As String) As Double
        Dim modules As Integer = 11 + 11 + 11 * Len(Command) + 11 + 13 + 2 * 10
        Return modules * 0.0423333
    End Function

    ''' <summary>
    ''' The side in cm of the square Data Matrix (ECC 200) for Command at 0.846667 mm a module: the
    ''' smallest size whose data capacity holds its codewords (one a character, one for two digits
    ''' in a row, one for reader programming), plus a one-module quiet zone on each side.
    ''' </summary>
    Public Function Get2DWidth(Command As String) As Double
        Dim sizes() As Integer = {10, 12, 14, 16, 18, 20, 22, 24, 26, 32, 36, 40, 44, 48, 52, 64, 72, 80, 88, 96, 104, 120, 132, 144}
        Dim capacities() As Integer = {3, 5, 8, 12, 18, 22, 30, 36, 44, 62, 86, 114, 144, 174, 204, 280, 368, 456, 576, 696, 816, 1050, 1304, 1558}
        Dim codewords As Integer = 1
        Dim i As Integer = 0
        While i < Len(Command)
            If i + 1 < Len(Command) AndAlso Char.IsDigit(Command(i)) AndAlso Char.IsDigit(Command(i + 1)) Then i += 1
            codewords += 1
            i += 1
        End While
        Dim idx As Integer = 0
        While idx < sizes.Length - 1 AndAlso capacities(idx) < codewords
            idx += 1
        End While
        Return (sizes(idx) + 2) * 0.0846667
    End Function

    ''' <summary>
    ''' The image in Path as an in-memory copy, so the file is free to be deleted at once.
    ''' </summary>
    Public Function SafeImageFromFile(Path As String) As Image
        Using stream As New IO.FileStream(Path, IO.FileMode.Open, IO.FileAccess.Read)
            Using img As Image = Image.FromStream(stream)
                Return New Bitmap(img)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Value centimetres in the units a print or preview page is drawn in (hundredths of an inch),
    ''' across (Axis "X") or down ("Y").
    ''' </summary>
    Public Function cm(Value As Double, e As PrintPageEventArgs, Axis As String) As Double
        Return Value / 2.54 * 100
    End Function

    ' The scanner hub library that reaches the connected scanners.
    Private Declare Function ScanHubOpenDevice Lib "N_ScanHub.dll" (ByVal Index As Integer) As IntPtr
    Private Declare Function ScanHubGetItem Lib "N_ScanHub.dll" (ByVal Handle As IntPtr, ByVal Item As String, ByVal Buffer As System.Text.StringBuilder, ByVal Size As Integer) As Integer

    Private Function GetDeviceItem(Handle As IntPtr, Item As String) As String
        Dim buffer As New System.Text.StringBuilder(4096)
        ScanHubGetItem(Handle, Item, buffer, buffer.Capacity)
        Return buffer.ToString
    End Function

    ''' <summary>
    ''' A settings text as its entries, each the 6-character command followed by its value.
    ''' </summary>
    Private Function SplitSettings(Settings As String) As List(Of String)
        Return Settings.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim).ToList
    End Function

    ''' <summary>
    ''' Fills DeviceList with the connected scanners and selects the first one (ActualDeviceIdx 1),
    ''' or none (0) when no scanner is connected. Returns the number of scanners.
    ''' </summary>
    Public Function DetectDevices() As Integer
        DeviceList.Clear()
        Dim index As Integer = 0
        Dim handle As IntPtr = ScanHubOpenDevice(index)
        While handle <> IntPtr.Zero
            Dim device As New ClsDevices
            device.Setvalues(GetDeviceItem(handle, "MODEL"), GetDeviceItem(handle, "FIRMWARE"), GetDeviceItem(handle, "HARDWARE"),
                             GetDeviceItem(handle, "SERIAL"), GetDeviceItem(handle, "INTERFACE"), GetDeviceItem(handle, "LUA"), handle, index,
                             GetDeviceItem(handle, "CURRENT"), GetDeviceItem(handle, "FACTORY"), GetDeviceItem(handle, "RANGE"),
                             GetDeviceItem(handle, "SCRIPT"), GetDeviceItem(handle, "DEVICE"))
            device.aActFlds = SplitSettings(device.CurrentSettings)
            device.aFacFlds = SplitSettings(device.FactorySettings)
            device.aRngFlds = SplitSettings(device.RangeSettings)
            device.aDevFlds = SplitSettings(device.DeviceSettings)
            DeviceList.Add(device)
            index += 1
            handle = ScanHubOpenDevice(index)
        End While
        ActualDeviceIdx = If(DeviceList.Count > 0, 1, 0)
        Return DeviceList.Count
    End Function
End Module

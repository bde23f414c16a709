Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as a user would: clicks, and answers to the modal dialogs they open.
''' </summary>
Public Module UI
    Public ReadOnly ExampleScanners As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "scanners.txt"))

    Public Sub Click(ctrl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs Answer on the next shown form of type T (or of the named type) once its own Shown
    ''' work is done, from the message loop of the dialog that shows it. Returns the waiting
    ''' handler, for a test that expects no such form to take it back.
    ''' </summary>
    Public Function WhenShown(Of T As Form)(Answer As Action(Of T), Optional TypeName As String = Nothing) As EventHandler
        Dim seen As Integer = 0
        Dim handler As EventHandler = Nothing
        handler = Sub(s, e)
                      Dim frm As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso (TypeName Is Nothing OrElse f.GetType.Name = TypeName))
                      If frm Is Nothing Then Return
                      seen += 1
                      If seen < 3 Then Return
                      RemoveHandler Application.Idle, handler
                      Answer(frm)
                  End Sub
        AddHandler Application.Idle, handler
        Return handler
    End Function

    ''' <summary>Runs a program and gives back what it printed.</summary>
    Public Function Run(Program As String, Arguments As String) As String
        Dim psi As New ProcessStartInfo(Program, Arguments)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using proc As Process = Process.Start(psi)
            Dim output As String = proc.StandardOutput.ReadToEnd
            proc.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>A new PNG file of this size in the temporary folder.</summary>
    Public Function TempPng(Width As Integer, Height As Integer) As String
        Dim png As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".png")
        Using bmp As New Bitmap(Width, Height)
            bmp.Save(png, Imaging.ImageFormat.Png)
        End Using
        Return png
    End Function

    Public Sub Pump(Seconds As Double)
        Dim until As Date = Now.AddSeconds(Seconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Function Field(Of T)(obj As Object, Name As String) As T
        Return DirectCast(obj.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(obj), T)
    End Function

    Public Function Rows(grid As DataGridView, Column As Integer) As String
        Return String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(Column).Value.ToString))
    End Function

    ''' <summary>Ticks the rows of frmAddCommand's list that hold these commands.</summary>
    Public Sub Tick(frm As frmAddCommand, ParamArray Commands() As String)
        For Each row As DataGridViewRow In frm.DataGridViewSettings.Rows
            If Commands.Contains(row.Cells(1).Value.ToString) Then row.Cells(0).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Opens the main window as the program does, with the scanners of ScannersFile connected
    ''' (Nothing: none) and auto-detection set to AutoUSB.
    ''' </summary>
    Public Function OpenMain(ScannersFile As String, Optional AutoUSB As String = "Yes") As frmMain
        Environment.SetEnvironmentVariable("SCANHUB_DEVICES", ScannersFile)
        SettingsFile.WriteString("Settings", "AutoUSB", AutoUSB)
        DeviceList.Clear()
        ActualDeviceIdx = 0
        Dim frm As New frmMain
        frm.Show()
        Pump(0.3)
        Return frm
    End Function

    Public Function Command(Code As String, CommandType As String, RangeDetails As String, Value As String) As ClsCommands
        Dim cmd As New ClsCommands
        cmd.setvalues(Code, "Test " & Code, CommandType, "", "", Value, RangeDetails, "")
        Return cmd
    End Function
End Module

''' <summary>
''' Three plain data holders, each with public fields and a Setvalues method that copies every
''' argument into the matching field in one call. The first holds a titled barcode image with its
''' sizes and command text. The second holds a device's identity, handle, settings strings and four
''' field lists. The third holds one command's description, type, range, default, actual and device
''' values. Nothing is validated or parsed, and fields keep their empty, zero, Nothing or -1
''' defaults until they are assigned.
''' </summary>
Public Class clsBarcodeList
    Public Title As String = ""
    Public TitleHeight As Long = 0
    Public Barcode As System.Drawing.Image = Nothing
    Public BarcodeType As String = ""
    Public BarcodeHeight As Double = 0
    Public BarcodeWidth As Double = 0
    Public Command As String = ""

    ''' <summary>
    ''' The image is stored by reference rather than copied, so disposing it elsewhere also affects
    ''' this entry.
    ''' </summary>
    Public Sub Setvalues(_Title As String, _TitleHeight As Long, _Barcode As System.Drawing.Image, _BarcodeType As String, _BarcodeHeight As Double, _BarcodeWidth As Double, _Command As String)
        Title = _Title
        TitleHeight = _TitleHeight
        Barcode = _Barcode
        BarcodeType = _BarcodeType
        BarcodeHeight = _BarcodeHeight
        BarcodeWidth = _BarcodeWidth
        Command = _Command
    End Sub

End Class

Public Class ClsDevices

    Public Model As String = ""
    Public Firmware As String = ""
    Public Hardware As String = ""
    Public Serial As String = ""
    Public DeviceInterface As String = ""
    Public SupportLua As String = ""
    ''' <summary>
    ''' Assigning Nothing to an IntPtr yields IntPtr.Zero.
    ''' </summary>
    Public Handle As IntPtr = Nothing
    ''' <summary>
    ''' Starts at -1 rather than 0, so an ID of 0 stays distinct from an unset device.
    ''' </summary>
    Public DeviceID As Integer = -1
    Public CurrentSettings As String = ""
    Public FactorySettings As String = ""
    Public RangeSettings As String = ""
    Public DeviceSettings As String = ""
    Public ScriptString As String = ""

    ''' <summary>
    ''' Setvalues never assigns these four lists, so they remain Nothing until set directly and must
    ''' be checked before use.
    ''' </summary>
    Public aFacFlds As List(Of String) = Nothing
    Public aActFlds As List(Of String) = Nothing
    Public aRngFlds As List(Of String) = Nothing
    Public aDevFlds As List(Of String) = Nothing

    ''' <summary>
    ''' The last two parameters are _ScriptString then _DeviceSettings, which is the reverse of
    ''' their field order, so positional callers must follow this signature.
    ''' </summary>
    Public Sub Setvalues(_Model As String, _Firmware As String, _Hardware As String, _Serial As String, _DeviceInterface As String, _SupportLua As String, _Handle As IntPtr, _DeviceID As Integer, _CurrentSettings As String, _FactorySettings As String, _RangeSettings As String, _ScriptString As String, _DeviceSettings As String)
        Model = _Model
        Firmware = _Firmware
        Hardware = _Hardware
        Serial = _Serial
        DeviceInterface = _DeviceInterface
        SupportLua = _SupportLua
        Handle = _Handle
        DeviceID = _DeviceID
        CurrentSettings = _CurrentSettings
        FactorySettings = _FactorySettings
        RangeSettings = _RangeSettings
        ScriptString = _ScriptString
        DeviceSettings = _DeviceSettings

    End Sub

End Class
Public Class ClsCommands

    Public CommandValue As String = ""
    Public Description As String = ""
    Public CommandType As String = ""
    Public RangeValue As String = ""
    Public RangeDetails As String = ""
    Public DefaultValue As String = ""
    Public ActualValue As String = ""
    Public DeviceValue As String = ""

    ''' <summary>
    ''' _RangeDetails comes after _ActualValue here rather than after _RangeValue as in the field
    ''' order, so match arguments to this signature.
    ''' </summary>
    Public Sub setvalues(_CommandValue As String, _Description As String, _CommandType As String, _RangeValue As String, _DefaultValue As String, _ActualValue As String, _RangeDetails As String, _DeviceValue As String)
        CommandValue = _CommandValue
        Description = _Description
        CommandType = _CommandType
        RangeValue = _RangeValue
        RangeDetails = _RangeDetails
        DefaultValue = _DefaultValue
        ActualValue = _ActualValue
        DeviceValue = _DeviceValue
    End Sub
End Class

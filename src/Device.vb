''' <summary>
''' Keeps the known devices in a List(Of Device) together with conDev, the index of the connected
''' one or -1 for none, and a serial_def parsed from a serial-number string. removeDevice and
''' clear_list keep conDev on the same entry or reset it. members mirrors the list count after add,
''' remove and clear, but setMembers can set it apart from the list. serial_def turns single
''' characters of a dash-separated serial into enum fields, while Device is a plain record.
''' </summary>
Public Class DeviceList
    Private members As Integer
    Public Device As New List(Of Device)
    ''' <summary>
    ''' Nothing for an Integer is 0; the constructor replaces it with -1.
    ''' </summary>
    Dim conDev As Integer = Nothing
    Public serial As serial_def = Nothing
    Private temperature As Integer
    Sub New()
        Me.Device.Clear()
        members = 0
        conDev = -1
    End Sub
    Public Function getDeviceAt(ByVal ind As Integer) As Device
        ' Only the upper bound is checked, so ind must be non-negative.
        If ind < Me.Device.Count Then
            getDeviceAt = Me.Device(ind)
        Else
            ' A fresh placeholder with ID -1 is built on each call and never added to the list.
            Dim d As New Device
            d.connectionID = 0
            d.connectionType = ""
            d.DeviceName = "NO DEVICE"
            d.FirmwareVersion = "9.9.9"
            d.IP = ""
            d.SerialNumber = "999-999999999-9999"
            d.ID = -1
            Return d
        End If
    End Function
    Public Sub setDeviceAt(ByVal ind As Integer, ByVal dev As Device)
        ' An index at or past the end is ignored without error.
        If ind < Me.Device.Count Then
            Me.Device(ind) = dev
        End If
    End Sub
    Public Sub addDevice(ByVal dev As Device)
        Me.Device.Add(dev)
        members = Me.Device.Count
    End Sub
    Public Sub removeDevice(ByVal number As Integer)
        ' Adjusts conDev before removal: with conDev = 3, removing 1 gives 2 (same device),
        ' removing 3 gives -1, and removing 5 leaves 3.
        If number = conDev Then
            conDev = -1
        ElseIf number >= 0 AndAlso number < conDev Then
            conDev -= 1
        End If
        Me.Device.RemoveAt(number)
        members = Me.Device.Count
    End Sub
    Public Sub clear_list()
        Me.Device.Clear()
        conDev = -1
        members = Me.Device.Count
    End Sub
    ''' <summary>
    ''' Overrides the count independently of the list; getDeviceCount reads the list itself instead.
    ''' </summary>
    Public Sub setMembers(ByVal mem As Integer)
        members = mem
    End Sub
    Public Function getMembers() As Integer
        getMembers = members
    End Function
    Public Sub setConDev(ByVal cdev As Integer)
        conDev = cdev
    End Sub
    Public Function getConDev() As Integer
        getConDev = conDev
    End Function
    Public Function getDeviceCount() As Integer
        Dim members As Integer = 0
        members = Me.Device.Count
        Return members
    End Function
    Public Sub setSerial(ByVal ser As serial_def)
        serial = ser
    End Sub
    Public Function getSerial() As serial_def
        getSerial = serial
    End Function
    Public Sub newserial(ByVal myserial As String)
        ' The connected device's SerialNumber is updated only when one is selected; serial is
        ' always replaced.
        If conDev > -1 Then
            Me.Device(conDev).SerialNumber = myserial
        End If
        serial = New serial_def(myserial)
        serial.set_serial_string(myserial)
    End Sub
    Public Function getFullList() As List(Of Device)
        Return Me.Device
    End Function
End Class
Public Class serial_def
    Enum DeviceTyp_def
        NO = 0
        APSIN = 1
        APPH = 2
    End Enum
    Enum DeviceModel_def
        NO = 0
        APSIN6010 = 1
        APSIN20G = 2
    End Enum
    Enum DeviceControl_def
        NO = 0
        DISP = 1
        HC = 2
    End Enum
    Enum ControlDisp_def
        NO = 0
        DISP1 = 1

    End Enum
    Enum ControlHC_def
        NO = 0
        FRONTP_2B = 1
    End Enum
    Enum Controller_def
        NO = 0
        CONT1 = 1
    End Enum
    Enum DDS_def
        NO = 0
        DDS1 = 1
    End Enum
    Enum OUT_def
        NO = 0
        OUT1 = 1
    End Enum
    Enum OUT_20G_def
        NO = 0
        OUT_20G1 = 1
    End Enum
    Enum batterie_def
        NO = 0
        BATT1 = 1
    End Enum
    Enum PE_def
        NO = 0
        PE1 = 1
        PE2 = 2
        PE3 = 3
        PE4 = 4
    End Enum
    Enum ConType
        ''' <summary>
        ''' Values come from APSINconntype, so they match its connection codes.
        ''' </summary>
        TCPIP = APSINconntype.LAN_CONN
        GPIB = APSINconntype.VISA_CONN
        USB = APSINconntype.USB_CONN
    End Enum
    Enum GPIB_def
        NO = 0
    End Enum
    Public DeviceTyp As DeviceTyp_def
    Public DeviceModel As DeviceModel_def
    Public DeviceControl As DeviceControl_def
    Public ControlDisp As ControlDisp_def
    Public ControlHC As ControlHC_def
    Public Controller As Controller_def
    Public DDS As DDS_def
    Public OUT As OUT_def
    Public OUT_20G As OUT_20G_def
    Public batterie As batterie_def
    Public PE As PE_def
    Public GPIB As GPIB_def


    ''' <summary>
    ''' Not set by the constructor; newserial fills it after parsing.
    ''' </summary>
    Private serial_string As String
    Function get_serial_string() As String
        get_serial_string = serial_string
    End Function
    Sub set_serial_string(ByVal str As String)
        serial_string = str
    End Sub
    Sub New(ByVal serial As String)
        Dim s As Char() = ("-").ToCharArray

        ' Only 18-character input is parsed, such as 3-9-4 groups like 123-456789012-3456. The
        ' first group's characters feed DeviceTyp, DeviceModel and DeviceControl, and nine
        ' characters of the second group feed the remaining fields. The third group is not read,
        ' and any other length leaves every field at NO.
        If serial.Length = 18 Then
            Dim str As String() = serial.Split(s)
            DeviceTyp = APConv.StrToI32(str(0)(0))
            DeviceModel = APConv.StrToI32(str(0)(1))
            DeviceControl = APConv.StrToI32(str(0)(2))
            ControlDisp = APConv.StrToI32(str(1)(0))
            ControlHC = APConv.StrToI32(str(1)(1))
            Controller = APConv.StrToI32(str(1)(2))
            DDS = APConv.StrToI32(str(1)(3))
            OUT = APConv.StrToI32(str(1)(4))
            OUT_20G = APConv.StrToI32(str(1)(5))
            batterie = APConv.StrToI32(str(1)(6))
            PE = APConv.StrToI32(str(1)(7))
            GPIB = APConv.StrToI32(str(1)(8))
        End If
    End Sub
End Class
Public Class Device
    Public ID As Integer
    Public DeviceName As String
    Public IP As String
    Public connectionID As Integer
    Public connectionType As String
    Public SerialNumber As String
    Public FirmwareVersion As String
    
End Class

' Wraps the native ap_comm_lib.dll entry points behind comInterface for instrument links.
' open_connection optionally loads VISA, opens a link with a 2000 ms timeout and records its id
' and connected state; apsin_query reuses that stored id for a write-then-read, while the other
' transfer methods take the id from the caller. close_connection and clear_visa end or reset the
' link and can free VISA, and find_device enumerates instruments into a DeviceList, loading and
' freeing VISA itself when mode is set. Native results come back as ViStatus or Integer codes,
' with 0 or VI_SUCCESS meaning success.
Imports System.Runtime.InteropServices
Imports System.Diagnostics

Public Class allCom
    Implements comInterface


#Region "Functions"
    ''' <summary>
    ''' Each declaration binds one export by exact name with ANSI marshalling; addresses and paths
    ''' are passed as byte arrays that the callers build with Encoding.Default.
    ''' </summary>
    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_loadVisa", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_loadVisa() As Integer
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_freeVisa", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_freeVisa() As Integer
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_open", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_open(ByVal address() As Byte, ByVal tmo As Integer, ByRef retLinkID As Integer) As Integer
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_close", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_close(ByVal link_id As UInt64) As Integer
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_read", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_read(ByVal sock_id As Integer, ByVal buf() As Byte, ByVal count As Integer, ByRef retCount As Integer) As ViStatus
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_write", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_write(ByVal sock_id As Integer, ByVal buf() As Byte, ByVal count As Integer, ByRef retCount As Integer) As ViStatus
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_writeBlockFile", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_writeBlockFile(ByVal sock_id As Integer, ByVal cmd() As Byte, ByVal path() As Byte) As ViStatus
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_writeBlockFile_apHeader", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_writeBlockFile_apHeader(ByVal sock_id As Integer, ByVal path() As Byte) As Integer
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_readBlockFile", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_readBlockFile(ByVal sock_id As Integer, ByVal cmd() As Byte, ByVal path() As Byte) As ViStatus
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_find", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_find(ByVal devices() As Byte, ByVal tmo As Integer, ByVal count As Integer, ByRef retCount As Integer, ByVal iface As Integer) As Integer
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_setTmoMs", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_setTmoMs(ByVal link_id As Integer, ByVal tmo As Integer) As Integer
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_clear", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_clear(ByVal link_id As Integer) As Integer
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_readBlock", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_readBlock(ByVal sock_id As Integer, ByVal cmd() As Byte, ByVal path() As Byte, ByVal size As Integer, ByRef retCount As Integer) As ViStatus
    End Function

    <DllImport("ap_comm_lib.dll", CharSet:=CharSet.Ansi, EntryPoint:="ap_comm_writeBlock", ExactSpelling:=True, SetLastError:=True)> _
    Public Shared Function ap_comm_writeBlock(ByVal sock_id As Integer, ByVal cmd() As Byte, ByVal path() As Byte, ByVal size As Integer) As ViStatus
    End Function
#End Region

#Region "Classes"
    ''' <summary>
    ''' True only after open_connection gets a positive link id; close_connection and a failed
    ''' find_device set it back to False.
    ''' </summary>
    Private connected As Boolean = False
    ''' <summary>
    ''' Link id from the last open_connection: 0 before any open, -1 after close_connection, and
    ''' only values above 0 are used by clear_visa and apsin_query.
    ''' </summary>
    Private this_sock_id As Integer = 0
    ''' <summary>
    ''' Reset and restarted around each native read or write, so after a call it holds only that
    ''' call's duration.
    ''' </summary>
    Private stopWatch As New System.Diagnostics.Stopwatch()
#End Region

#Region "Interface implementation"
    Sub clear_visa(ByVal mode As Boolean) Implements comInterface.clear_visa
        ' Only a stored positive id is cleared, so after close_connection (id -1) this is skipped;
        ' with mode set VISA is still freed even if no link was cleared.
        If this_sock_id > 0 Then ap_comm_clear(this_sock_id)
        If mode Then ap_comm_freeVisa()

    End Sub

    Function open_connection(ByVal address As String, Optional ByVal length As Integer = 0, Optional ByVal port As Integer = 0, Optional ByVal flag As Integer = 0, Optional ByVal mode As Boolean = False) As Integer Implements comInterface.open_connection
        Dim sock_id As Integer = 0
        ' VISA is loaded for GPIB addresses or when mode forces it; the same test below frees it
        ' again if the open fails, keeping load and free paired.
        If mode Or address.Contains("GPIB") Then ap_comm_loadVisa()
        Dim returnValue As Integer = ap_comm_open(System.Text.Encoding.Default.GetBytes(address), 2000, sock_id)
        this_sock_id = sock_id
        ' A positive id is the success signal; an id of 0 or below leaves connected False and is
        ' still returned to the caller.
        If sock_id > 0 Then
            connected = True
        Else
            If mode Or address.Contains("GPIB") Then
                System.Diagnostics.Trace.WriteLine("   free visa")
                ap_comm_freeVisa()
            End If
            connected = False
        End If
        Return sock_id

    End Function

    ''' <summary>
    ''' State is reset before the native close, so comIfAvailable reports False even if the close
    ''' fails. With mode set, VISA is freed after the link is closed.
    ''' </summary>
    Function close_connection(ByVal sock_id As Integer, ByVal mode As Boolean) As Integer Implements comInterface.close_connection
        connected = False
        this_sock_id = -1
        Dim closeResult As Integer = ap_comm_close(sock_id)
        If mode Then ap_comm_freeVisa()
        Return closeResult
    End Function

    Function change_status_code(ByVal x As Boolean) As Integer Implements comInterface.change_status_code
        Return 1
    End Function
    Function clear_buffer(ByVal sock_id As Integer) As Integer Implements comInterface.clear_buffer
        Return 1

    End Function
    Function apsin_sock_gets(ByVal sock_id As Integer, ByRef buf() As Byte, ByVal count As Integer, ByRef retCount As Integer) As ViStatus Implements comInterface.apsin_sock_gets
        stopWatch.Reset()
        stopWatch.Start()
        Dim ret As ViStatus = ap_comm_read(sock_id, buf, count, retCount)
        stopWatch.Stop()
        Return ret
    End Function
    Function apsin_sock_puts(ByVal sock_id As Integer, ByRef buf() As Byte, ByVal count As Integer, ByRef retCount As Integer) As ViStatus Implements comInterface.apsin_sock_puts
        stopWatch.Reset()
        stopWatch.Start()
        Dim result As ViStatus = ap_comm_write(sock_id, buf, count, retCount)
        stopWatch.Stop()
        Return result

    End Function
    Function apsin_sock_putfile(ByVal sock_id As Integer, ByVal path() As Byte, ByRef progress As Double) As ViStatus Implements comInterface.apsin_sock_putfile
        ' progress is 0.5 while the blocking native transfer runs and 1.0 once it returns,
        ' whatever the result.
        progress = 0.5
        ' The native result is passed on as send_binary does: 0 is success.
        Dim res As ViStatus = ap_comm_writeBlockFile_apHeader(sock_id, path)
        progress = 1.0
        Return res
    End Function
    Function apsin_sock_getfile(ByVal sock_id As Integer, ByVal path() As Byte, ByRef bytes As Integer, ByRef lines As Integer) As ViStatus Implements comInterface.apsin_sock_getfile
        Return ap_comm_readBlockFile(sock_id, Nothing, path)
    End Function
    Sub set_timeout_ms(ByVal sock_id As Integer, ByVal val As UInt32) Implements comInterface.set_timeout_ms
        ' val is narrowed to Integer for the native call, so values above Integer.MaxValue raise
        ' an overflow instead of setting a timeout.
        Dim t As Integer = ap_comm_setTmoMs(sock_id, val)
    End Sub

    Function find_device(ByRef device_list As DeviceList, ByVal mode As Boolean) As ViStatus Implements comInterface.find_device
        Dim tokenarray() As String
        ' New Byte(2000) allocates 2001 bytes, and that full length is the capacity passed to the
        ' native search.
        Dim devices() As Byte = New Byte(2000) {}
        Dim devices_str As String
        Dim retCount As Integer = 0
        ' The interface selector is 17 by default and 529 when mode is set, with VISA loaded for
        ' the search and freed after it on both result paths.
        Dim inter As Integer = 17
        If mode Then
            inter = 529
            ap_comm_loadVisa()
        End If

        Dim sock_id As Integer = ap_comm_find(devices, 1000, devices.Length, retCount, inter)
        ' A 0 return means the search worked; retCount then trims the buffer so the decoded text
        ' holds only the returned bytes.
        If sock_id = 0 Then

            Array.Resize(devices, retCount)
            devices_str = System.Text.Encoding.Default.GetString(devices)
            ' Entries are ';'-separated and each is split on ':' into name, serial and address at
            ' fields 0, 1 and 2; GPIB entries also need field 4. Entries shorter than 2 characters
            ' or starting with "-1" are skipped.
            tokenarray = devices_str.Split(";")
            Dim single_device, mychkstr As String
            Dim devicetyp As Device
            For Each single_device In tokenarray
                If (single_device.Length >= 2) Then
                    mychkstr = single_device.Substring(0, 2)
                    If (mychkstr <> "-1") Then
                        devicetyp = New Device
                        devicetyp.IP = single_device.Split(":")(2)
                        devicetyp.DeviceName = single_device.Split(":")(0)
                        devicetyp.ID = device_list.getMembers
                        ' USB is tested before GPIB, so an address containing both is typed USB;
                        ' anything matching neither is LAN.
                        If devicetyp.IP.Contains("USB") Then
                            devicetyp.connectionType = "USB"
                            devicetyp.connectionID = 3
                        ElseIf devicetyp.IP.Contains("GPIB") Then
                            Trace.WriteLine("   GPIBADDRESS_FOUND: " + single_device)
                            ' For example, the entry N:S:GPIB0:x:7 yields the address
                            ' GPIB0::7::INSTR.
                            devicetyp.IP &= "::" + single_device.Split(":")(4) + "::INSTR"
                            devicetyp.connectionType = "GPIB"
                            devicetyp.connectionID = 1
                        Else
                            devicetyp.connectionType = "LAN"
                            devicetyp.connectionID = 0
                        End If

                        ' A device is added only when its serial field is exactly 18 characters;
                        ' other entries are dropped without notice, and FirmwareVersion is left
                        ' empty.
                        If single_device.Split(":")(1).Length = 18 Then
                            devicetyp.SerialNumber = single_device.Split(":")(1)
                            devicetyp.FirmwareVersion = ""
                            device_list.addDevice(devicetyp)
                        End If
                    End If
                End If
            Next

            If mode Then ap_comm_freeVisa()
            Return ViStatus.VI_SUCCESS
        Else
            connected = False
            If mode Then ap_comm_freeVisa()
            Return ViStatus.VI_ERROR_SYSTEM_ERROR
        End If

    End Function

    Function send_binary(ByVal sock_id As Integer, ByVal filename As String) As Integer Implements comInterface.send_binary
        ' The file name is sent as Encoding.Default bytes and the native result is returned
        ' unchanged.
        Return ap_comm_writeBlockFile_apHeader(sock_id, System.Text.Encoding.Default.GetBytes(filename))
    End Function

    Function get_binary(ByVal sock_id As Integer, ByVal filename As String) As Integer Implements comInterface.get_binary
        Dim buf() As Byte = System.Text.Encoding.Default.GetBytes(filename)
        Return ap_comm_readBlockFile(sock_id, Nothing, buf)
    End Function
    Function apsin_query(ByRef buf As String) As ViStatus Implements comInterface.apsin_query
        If this_sock_id > 0 Then

            ' Trim runs first, then the two-character texts \n and \r become real LF and CR, so
            ' "*IDN?\n" is sent ending in a line feed that the trim cannot strip.
            Dim remove_wrong_characters As String = buf.Trim.Replace("\n", ChrW(10)).Replace("\r", ChrW(13))
            Dim send_buf As Byte() = Text.Encoding.Default.GetBytes(remove_wrong_characters)
            Dim ret_val As Integer = 0
            Dim res As ViStatus = ap_comm_write(this_sock_id, send_buf, send_buf.Length, ret_val)
            If res = ViStatus.VI_SUCCESS Then
                Dim receive_buf As Byte() = New Byte(0) {}
                Array.Resize(receive_buf, 1024)
                ret_val = 0
                res = ap_comm_read(this_sock_id, receive_buf, receive_buf.Length, ret_val)
                If res = ViStatus.VI_SUCCESS Then
                    ' The whole 1024-byte buffer is decoded, and the regex keeps only letters,
                    ' digits and - / , . ; which removes the zero padding and line ending but also
                    ' spaces and colons, so "A B:1" plus a line feed becomes "AB1".
                    Dim s As String = System.Text.Encoding.Default.GetString(receive_buf)
                    buf = System.Text.RegularExpressions.Regex.Replace(s, "[^A-Za-z0-9\-/,.;]", "")
                    Return ViStatus.VI_SUCCESS
                Else
                    Return res
                End If
            Else
                Return res
            End If
        Else
            ' Without a positive stored id nothing is sent and buf is left unchanged.
            Return ViStatus.VI_ERROR_CONN_LOST
        End If

    End Function
    Function comIfAvailable() As Boolean Implements comInterface.comIfAvailable
        ' Reports the flag kept by open_connection, close_connection and find_device without any
        ' native call.
        Return connected
    End Function

#End Region
End Class

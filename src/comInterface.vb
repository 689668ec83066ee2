''' <summary>
''' Contract for a communication backend that works on connections identified by an integer socket
''' id. A caller opens a connection, sets its timeout, exchanges bytes or whole files, and then
''' closes it. There are also methods for device discovery, a single string query, clearing state
''' and an availability check. Some members report plain integers and the rest report ViStatus
''' codes.
''' </summary>
Public Interface comInterface

    Function open_connection(ByVal address As String, Optional ByVal length As Integer = 0, Optional ByVal port As Integer = 0, Optional ByVal flag As Integer = 0, Optional ByVal mode As Boolean = False) As Integer
    Function close_connection(ByVal sock_id As Integer, ByVal mode As Boolean) As Integer
    Function change_status_code(ByVal x As Boolean) As Integer
    Function clear_buffer(ByVal sock_id As Integer) As Integer
    ''' <summary>
    ''' buf is passed ByRef together with a requested count, and the ByRef retCount hands back a
    ''' second count to the caller; apsin_sock_puts uses the same shape.
    ''' </summary>
    Function apsin_sock_gets(ByVal sock_id As Integer, ByRef buf As Byte(), ByVal count As Integer, ByRef retCount As Integer) As ViStatus
    Function apsin_sock_puts(ByVal sock_id As Integer, ByRef buf As Byte(), ByVal count As Integer, ByRef retCount As Integer) As ViStatus
    Function apsin_sock_putfile(ByVal sock_id As Integer, ByVal path As Byte(), ByRef progress As Double) As ViStatus
    Function apsin_sock_getfile(ByVal sock_id As Integer, ByVal path As Byte(), ByRef bytes As Integer, ByRef lines As Integer) As ViStatus
    Sub set_timeout_ms(ByVal sock_id As Integer, ByVal val As UInteger)
    Function find_device(ByRef device_list As DeviceList, ByVal mode As Boolean) As ViStatus
    Function send_binary(ByVal sock_id As Integer, ByVal filename As String) As Integer
    Function get_binary(ByVal sock_id As Integer, ByVal filename As String) As Integer
    ''' <summary>
    ''' Takes its string ByRef, so the implementation can replace the caller's text, and it needs no
    ''' socket id.
    ''' </summary>
    Function apsin_query(ByRef buf As String) As ViStatus
    Sub clear_visa(ByVal mode As Boolean)
    Function comIfAvailable() As Boolean

End Interface

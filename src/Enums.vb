''' <summary>
''' Integer-backed enumerations shared by the program: asynchronous operation kinds, file transfer
''' direction, register flags, PEVERS levels, replaceable setting identifiers, and the status codes
''' returned by the communication calls.
''' </summary>
Public Enum APSINAsyncFunTypes As Integer
    OTHERS = 0
    QUERY = 1
    WRITE = 2
    READ = 3
End Enum

Public Enum FILEDIR As Integer
    SEND = 1
    RECEIVE = 2
End Enum

Public Enum OPER_reg As Integer
    NONE = 0
    OPER_SWE = 8
End Enum

Public Enum PEVERS As Integer
    NONE = 0
    PE1 = 1
    PE2 = 2
    PE3 = 3
    PE4 = 4
End Enum

Public Enum ReplaceID As Integer
    NONE = 0
    PULM_INT_WIDT = 1
    PULM_INT_PER = 2
    FREQ = 3
    POW = 4
    AM_DEPT = 5
    AM_SENS = 6
End Enum

''' <summary>
''' The return type of comInterface's socket, file, discovery and query methods, where zero is
''' success and every listed failure is negative.
''' </summary>
Public Enum ViStatus As Integer
    VI_SUCCESS = 0
    VI_ERROR_SYSTEM_ERROR = -1073807360
    VI_ERROR_TMO = -1073807339
    VI_ERROR_CONN_LOST = -1073807194
    VI_ERROR_INV_RSRC_NAME = -1073807342
End Enum

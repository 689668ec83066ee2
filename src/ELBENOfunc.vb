' Declares shared settings and state for the ElbeNo form: the GUI variant and supplier names, a
' short version string built from the assembly version, and a search-running flag with a mutex and
' device list.
Imports System
Imports System.Threading
Imports System.IO.Ports
Imports System.Management
Imports Microsoft.Win32
Imports System.DirectoryServices
Imports System.Runtime.InteropServices ' DllImport


Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

#Region " Windows-Form generierten Code "

    Private WithEvents RCMFWDebugTimer As System.Windows.Forms.Timer

#End Region


    Shared GuiVersion As GUIVERSIONS = GUIVERSIONS.STANDARD
    Shared noSetup As Boolean = True

    Shared DebugInhibitPoll As Boolean = False


    Friend Shared GuiSupplier As String = "Fabrikam"

    Shared str_mine() As String = GetType(ElbeNo).Assembly.GetName.Version.ToString.Split(".")
    Shared sVersion As String = str_mine(0) & "." & str_mine(1)
    Shared pulm_bits As String = ""
    Shared pulm_sBit As Integer = 0

    Shared GuiSupplierTitle As String = "GUI"

    Shared search_is_running As Boolean = False
    Shared mut As New Mutex
    Shared list_of_device As New ProtectedList

End Class

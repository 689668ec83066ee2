Imports System
Imports System.IO.Ports
Imports APCONTROL
Imports System.Net.Sockets
Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

End Class

''' <summary>
''' Shares one DeviceList across threads by reading or swapping its reference under a shared lock;
''' the constructor creates that lock, so an instance must exist before getList or setList.
''' </summary>
Public Class ProtectedList
    Private Shared myDeviceList As DeviceList
    Private Shared DeviceListLock As Object

    Public Sub New()
        myDeviceList = New DeviceList()
        DeviceListLock = New Object
    End Sub

    Public Shared Function getList() As DeviceList
        SyncLock DeviceListLock
            ' Only the reference read is locked; callers then use the same list without the lock.
            getList = myDeviceList
        End SyncLock
    End Function

    Public Shared Sub setList(ByVal localDeviceList As DeviceList)
        SyncLock DeviceListLock
            myDeviceList = localDeviceList
        End SyncLock
    End Sub
End Class

''' <summary>
''' Serializable container of seven public string-to-string dictionaries, one for each settings
''' group such as trigger, sweeps, modulation and connections.
''' </summary>
<Serializable()> Public Class guiSettingsSerial
    Public trigger As Dictionary(Of String, String)
    Public fsweep As Dictionary(Of String, String)
    Public psweep As Dictionary(Of String, String)
    Public modulation As Dictionary(Of String, String)
    Public tool As Dictionary(Of String, String)
    Public reference As Dictionary(Of String, String)
    Public connections As Dictionary(Of String, String)
End Class

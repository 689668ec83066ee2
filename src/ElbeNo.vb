' Declares the state of a Windows Forms window: Friend WithEvents fields for its menu items, tab
' pages, buttons, text boxes, radio buttons, list view and file dialogs, plus private and public
' fields whose names refer to connection, sweep, modulation and firmware-update values. The class
' is partial and marked as designer-generated, so these fields are the shared state that the
' form's event handlers and layout code read and write. Two user32 scroll-position functions are
' declared together with their bar-selector constants. No methods are declared here, so no call
' order is imposed, and every field holds its type's default (Nothing, False or 0) until something
' assigns it.
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Threading
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports System.Xml.Serialization
Imports System.Timers


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new instance
    ''' to the field moves those handlers to the new instance. Friend makes each control reachable
    ''' from anywhere in the assembly, not only from this form.
    ''' </summary>
    Friend WithEvents AutoconnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The three dialogs are separate instances, so each one keeps its own last folder, filter and
    ''' file name between uses.
    ''' </summary>
    Friend WithEvents sfdconfig As System.Windows.Forms.SaveFileDialog
    Friend WithEvents opfconfig As System.Windows.Forms.OpenFileDialog
    Friend WithEvents opftable As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pbaplogo As System.Windows.Forms.PictureBox
    Friend WithEvents UpdateFirmwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opffirmware As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents btnreset As System.Windows.Forms.Button
    Friend WithEvents btnrestart As System.Windows.Forms.Button
    Friend WithEvents btnadread As System.Windows.Forms.Button
    Friend WithEvents btnddswrite As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtserialsend As System.Windows.Forms.TextBox
    Friend WithEvents lblserialsend As System.Windows.Forms.Label
    Friend WithEvents btnserialsend As System.Windows.Forms.Button
    Friend WithEvents tabs As System.Windows.Forms.TabControl
    Friend WithEvents tbctrl As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnnetconf As System.Windows.Forms.Button
    Friend WithEvents gblancon As System.Windows.Forms.GroupBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnfind As System.Windows.Forms.Button
    Friend WithEvents tbCW As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnrfonoff As System.Windows.Forms.Button
    Friend WithEvents gbfrequency As System.Windows.Forms.GroupBox
    Friend WithEvents gbpower As System.Windows.Forms.GroupBox
    Friend WithEvents tbsweep As System.Windows.Forms.TabPage
    Friend WithEvents tbc2 As System.Windows.Forms.TabControl
    Friend WithEvents tbfsweep As System.Windows.Forms.TabPage
    Friend WithEvents cbSweDelAuto_tbFreq As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FrSwOffT As System.Windows.Forms.TextBox
    Friend WithEvents lblstime_unit As System.Windows.Forms.Label
    Friend WithEvents lblsstep_unit As System.Windows.Forms.Label
    Friend WithEvents btnsweep As System.Windows.Forms.Button
    Friend WithEvents lblstepfsweep As System.Windows.Forms.Label
    Friend WithEvents lbltimesweep As System.Windows.Forms.Label
    Friend WithEvents lblstopfsweep As System.Windows.Forms.Label
    Friend WithEvents FrSwDwTi As System.Windows.Forms.TextBox
    Friend WithEvents FrSwPo As System.Windows.Forms.TextBox
    Friend WithEvents gbrepetitionmode As System.Windows.Forms.GroupBox
    Friend WithEvents lblstartfsweep As System.Windows.Forms.Label
    Friend WithEvents gbsweepmode As System.Windows.Forms.GroupBox
    Friend WithEvents rblog As System.Windows.Forms.RadioButton
    Friend WithEvents rblinear As System.Windows.Forms.RadioButton
    Friend WithEvents tbpsweep As System.Windows.Forms.TabPage
    Friend WithEvents cbSweDelAuto_tbPow As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PwSwOfTi As System.Windows.Forms.TextBox
    Friend WithEvents lblpt_unit As System.Windows.Forms.Label
    Friend WithEvents btnpsweep As System.Windows.Forms.Button
    Friend WithEvents lblpstep As System.Windows.Forms.Label
    Friend WithEvents lblpt As System.Windows.Forms.Label
    Friend WithEvents PwSwDwTi As System.Windows.Forms.TextBox
    Friend WithEvents lblpstop As System.Windows.Forms.Label
    Friend WithEvents gbprepetitionmode As System.Windows.Forms.GroupBox
    Friend WithEvents PwSwPo As System.Windows.Forms.TextBox
    Friend WithEvents gbpsweepmode As System.Windows.Forms.GroupBox
    Friend WithEvents rbplinear As System.Windows.Forms.RadioButton
    Friend WithEvents lblpstart As System.Windows.Forms.Label
    Friend WithEvents tblsweep As System.Windows.Forms.TabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents scanGPIBbox As System.Windows.Forms.CheckBox
    Friend WithEvents btnModAll As System.Windows.Forms.Button
    Friend WithEvents cbLoNoise As System.Windows.Forms.CheckBox
    Friend WithEvents panelRef2 As System.Windows.Forms.Panel
    Friend WithEvents extRefLabel2 As System.Windows.Forms.Label
    ''' <summary>
    ''' apfref2 is typed as the custom apcontrol.apc_small control rather than a standard WinForms
    ''' control, like apfreq2, apfreq1b, Apphase1b and Apphase2 below.
    ''' </summary>
    Friend WithEvents apfref2 As apcontrol.apc_small
    Friend WithEvents lbllock2 As System.Windows.Forms.Label
    Friend WithEvents pblock2 As System.Windows.Forms.PictureBox
    Friend WithEvents gpRefSel2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbRefSlave2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbRefExt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbRefInt2 As System.Windows.Forms.RadioButton
    Friend WithEvents gpRefOutp2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbRefOutp1002 As System.Windows.Forms.RadioButton
    Friend WithEvents rbRefOutp102 As System.Windows.Forms.RadioButton
    Friend WithEvents rbRefOutpDis2 As System.Windows.Forms.RadioButton
    Friend WithEvents tbCW2 As System.Windows.Forms.TabPage
    Friend WithEvents gbFreq2 As System.Windows.Forms.GroupBox
    Friend WithEvents apfreq2 As apcontrol.apc_small
    Friend WithEvents gbFreq1b As System.Windows.Forms.GroupBox
    Friend WithEvents apfreq1b As apcontrol.apc_small
    Friend WithEvents dpPhase1b As System.Windows.Forms.GroupBox
    Friend WithEvents Apphase1b As apcontrol.apc_small
    Friend WithEvents gbPhase2 As System.Windows.Forms.GroupBox
    Friend WithEvents Apphase2 As apcontrol.apc_small
    Friend WithEvents btnFreqSync As System.Windows.Forms.Button
    Friend WithEvents btnPhaseSync As System.Windows.Forms.Button
    Friend WithEvents btnModAllb As System.Windows.Forms.Button
    Friend WithEvents btnrfonoffb As System.Windows.Forms.Button
    Friend WithEvents cbFreqLock As System.Windows.Forms.CheckBox
    Friend WithEvents cbPhaseLock As System.Windows.Forms.CheckBox
    Friend WithEvents lblctmp As System.Windows.Forms.Label
    Friend WithEvents lblTaxVal As System.Windows.Forms.Label
    Friend WithEvents RestoreFactorySettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbDIO As System.Windows.Forms.GroupBox
    Friend WithEvents tbAnswer As System.Windows.Forms.TextBox
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents tbCommand As System.Windows.Forms.TextBox
    Friend WithEvents lblCommand As System.Windows.Forms.Label
    Friend WithEvents brnResumePolling As System.Windows.Forms.Button
    Friend WithEvents AutoUpdateButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTrigOutPoin As System.Windows.Forms.RadioButton
    Friend WithEvents rbTrigOutGate As System.Windows.Forms.RadioButton
    Friend WithEvents rbTrigOutNorm As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents btnDeviceCustomName As System.Windows.Forms.Button

    ''' <summary>
    ''' Holds a string and stays Nothing until it is first assigned.
    ''' </summary>
    Private DebugLastPuts As String

    Private tabsLastSelectedIndex As Integer        'used to save last selected tabpage
    Private WasValidatedOnce As Boolean
    Public RecvString As String
    ''' <summary>
    ''' Both names are declared Public Double on one line, so both start at 0 and can be written
    ''' from outside the form.
    ''' </summary>
    Public i_stepSize, i_stopFreq As Double
    Private Freq As String
    Private Pow As Double
    Private ethc As ethconf
    ''' <summary>
    ''' busyWin and sweepwin are Public while the other window fields are Private, so other classes
    ''' can reach those two instances directly.
    ''' </summary>
    Public busyWin As APSINBusyWin
    Private ListEdit As APSINListEditor
    Private autocalwin As autocal
    Public sweepwin As sweeptbl
    Private frd As fread
    Private fsd As fsend
    Private rfbool As Boolean
    Private refmode As Boolean
    Private ListValid As Boolean
    Private ListPoin As Integer
    Private DebugPollSusp As Boolean
    Private PowAlc As Boolean
    ''' <summary>
    ''' These delegate fields are Nothing until assigned. Invoking a Nothing delegate throws
    ''' NullReferenceException, so callers have to check each field before invoking it.
    ''' </summary>
    Private GetApsinModelCompletedCb As DelGetApsinModelCompletedCb
    Private GetPowCrossingCb As DelGetPowCrossingCb
    Private aboutwin As about
    Private showBusyWin As Boolean
    Private isAPGEN As Boolean
    Private isAPPH As Boolean
    ''' <summary>
    ''' Unlike the Boolean flags around it, this field is typed Object. Reads of it are late-bound,
    ''' and it holds Nothing rather than False until assigned.
    ''' </summary>
    Private isDual As Object
    Private isRoscOutpDiff As Boolean
    Private apsyn As Boolean
    Private noIlsVor As Boolean

    Private adressToReconnect As String 'This is used to keep the old adress after a device disconnects. This happens because the old adress is deleted from the list after disconnect and so you cannot connect again to that device.
    Private silentSet As Boolean 'prevents a series of events from being fired when setting a control Value by program
    ''' <summary>
    ''' Holds a thread reference that stays Nothing until a thread is assigned. Any Join or IsAlive
    ''' check has to test for Nothing first.
    ''' </summary>
    Private my_search_Thread As System.Threading.Thread
    ''' <summary>
    ''' Until it is assigned, an enum field holds the member whose value is zero.
    ''' </summary>
    Private SweListMod As SLMEnum

    Private RCMFWDebugState As Integer
    Public DebugVersion As Boolean
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly. aTimer below does not share this behaviour.
    ''' </summary>
    Private PulmSendTimer As System.Windows.Forms.Timer
    Private autoref As Boolean
    Private autosend As Boolean
    Private pg As Integer
    Private EnableAutoSend As Boolean



    ''' <summary>
    ''' A Dim at class level declares a Private field, so these Dim fields have the same access as
    ''' the Private ones.
    ''' </summary>
    Dim ProgressObj As Progress
    Dim apFmPmCal As APSINFMPMCAL
    Private ForceQuiet As Boolean
    ''' <summary>
    ''' The list is Nothing until it is created. Code that adds to it or enumerates it must run
    ''' after it is created.
    ''' </summary>
    Public conflictsList As List(Of String)
    Public device_list As DeviceList
    Dim global_path As String
    Dim modulation As String
    ''' <summary>
    ''' Each of these deviation, sensitivity and chirp-time Doubles starts at 0, so any comparison
    ''' against the Max or Min values is only meaningful after those values are assigned.
    ''' </summary>
    Dim fmDev As Double
    Dim fmSens As Double
    Dim pmDev As Double
    Dim pmSens As Double
    Dim fmDevMax As Double
    Dim fmSensMax As Double
    Dim pmDevMax As Double
    Dim pmSensMax As Double
    Dim chirTimeMin As Double
    Dim chirTimeMax As Double

    ''' <summary>
    ''' The two strings are paired by name and both stay Nothing until assigned.
    ''' </summary>
    Private queryOptionalAnswer As String
    Private queryOptionalCommand As String

    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread. Any control update from its
    ''' handler must go through Invoke or BeginInvoke on the form.
    ''' </summary>
    Private aTimer As System.Timers.Timer
    ''' <summary>
    ''' SyncLock needs a non-Nothing reference-type instance. Locking on this field before an
    ''' instance is assigned would throw.
    ''' </summary>
    Private DeviceListLock As Object

    ''' <summary>
    ''' Public reference to a control. It stays Nothing until it is set.
    ''' </summary>
    Public crtlParent As System.Windows.Forms.Control
    Dim startup As Boolean


    Private colorSelectedForeground As Color 'used by devicelist - selected color
    Private colorSelectedBackground As Color 'used by devicelist - selected color


    ''' <summary>
    ''' These two deltas start at 0, which means no offset until they are assigned.
    ''' </summary>
    Dim deltaApfreq1_2 As Double
    Dim deltaApphase1_2 As Double
    Private my_application_path As String
    ''' <summary>
    ''' Win32 SetScrollPos moves the scroll box of the window hWnd to nPos on the bar chosen by
    ''' nBar. If bRedraw is True, the bar repaints. The function returns the previous position, or 0
    ''' on failure. It is declared without Auto, but it takes no string arguments, so the character
    ''' set does not matter.
    ''' </summary>
    Private Declare Function SetScrollPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nBar As Integer, ByVal nPos As Integer, ByVal bRedraw As Boolean) As Integer
    ''' <summary>
    ''' GetScrollPos returns the current scroll-box position of the bar chosen by nBar on window
    ''' hWnd. Unlike SetScrollPos, it is Public, so other classes can call it through this form's
    ''' type.
    ''' </summary>
    Public Declare Auto Function GetScrollPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nBar As Integer) As Integer
    ''' <summary>
    ''' These values select the bar for nBar: 0 (SB_HORZ) means the horizontal scroll bar and 1
    ''' (SB_VERT) means the vertical one. Passing SB_VERT with a window handle queries or moves the
    ''' vertical bar.
    ''' </summary>
    Private Const SB_HORZ As Integer = &H0
    Private Const SB_VERT As Integer = &H1
    ''' <summary>
    ''' The flag and both Doubles start at False and 0. A ratio of passed to total time would be
    ''' 0/0, which is NaN for a Double, until a nonzero total is assigned.
    ''' </summary>
    Private FwUpdateTransfer As Boolean
    Private FwUpdateTimeTotalS As Double
    Private FwUpdateTimePassedS As Double
    Private myFwBusyWin As FWBusyWin
End Class

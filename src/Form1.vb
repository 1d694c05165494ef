' Holds the form's state and the native Windows declarations it relies on. The fields track
' connection status, motor positions, temperature and humidity readings, traffic counters and
' status text. The declarations bind setupapi.dll: SetupDiGetClassDevs opens a device information
' set, SetupDiEnumDeviceInfo walks it, property and device-ID calls read each entry, CM_Get_Parent
' and CM_Get_Child move through the device tree, and SetupDiDestroyDeviceInfoList releases the
' set.
Imports System.IO.Ports
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Win32
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private notCon, motor_curr_val, motor_new_val, slew_distance As Integer
    Private motor_newpos, isConnected, JustConnected, ready_for_upgrade As Boolean
    ''' <summary>
    ''' Shared, so these readings are one copy common to every Form1 instance rather than per
    ''' window.
    ''' </summary>
    Private Shared temp, temp_ascom, rh, dp As Double
    Private motor_run_status As Integer
    Private xs_motor_run_status As Integer
    ''' <summary>
    ''' Public Shared, so other classes can read and set this without a Form1 instance.
    ''' </summary>
    Public Shared filtername As String
    Private imperial As Boolean
    Private lastfocus_time As Date
    ''' <summary>
    ''' Declared as Long, giving the transmit, receive and failure counters a 64-bit range.
    ''' </summary>
    Private tx_count, rx_count, tx_failed As Long
    Private temp_symbol As String
    Private lastfocus_temp As Double
    Private Shared debug As Boolean
    Private PortInfo As String
    Private OCStatus, BattInfo, PerInfo, PSense, PAcom As String
    Private charArr As Char()
    Private receivedArg As String
    Private instance, firmware As String
    Public Shared usbport As String


    Private dchart As DateTime
    Private temp_volt_selector As Integer
    Private logj As Integer
    Private usb_list_idx As Integer
    Private warn_interval As Integer
    Private exit_val, form_close As Boolean


    ' Constant macros for SetupDi functions from setupapi.dll    
    Dim DEVPKEY_Device_BusReportedDeviceDesc As DEVPROPKEY

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these menu items' events, and assigning a new item
    ''' to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents xs_speed_torrovio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents motor_speed_torrovio As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The returned handle stays valid until passed to SetupDiDestroyDeviceInfoList.
    ''' </summary>
    Private Declare Unicode Function SetupDiGetClassDevs Lib "setupapi.dll" Alias "SetupDiGetClassDevsW" (ByRef ClassGuid As Guid, <MarshalAs(UnmanagedType.LPTStr)> ByVal Enumerator As String, ByVal hwndParent As IntPtr, ByVal Flags As DiGetClassFlags) As IntPtr

    ''' <summary>
    ''' SP_DEVINFO_DATA.cbSize must be set before the call, and False is returned once MemberIndex
    ''' passes the last device.
    ''' </summary>
    Private Declare Unicode Function SetupDiEnumDeviceInfo Lib "setupapi.dll" Alias "SetupDiEnumDeviceInfo" (ByVal DeviceInfoSet As IntPtr, ByVal MemberIndex As Integer, ByRef DeviceInfoData As SP_DEVINFO_DATA) As Boolean

    ''' <summary>
    ''' A call with too small a buffer fails and reports RequiredSize, so callers can size the
    ''' buffer and call again.
    ''' </summary>
    Private Declare Unicode Function SetupDiGetDeviceRegistryProperty Lib "setupapi.dll" Alias "SetupDiGetDeviceRegistryPropertyW" (ByVal DeviceInfoSet As IntPtr, ByRef DeviceInfoData As SP_DEVINFO_DATA, ByVal [Property] As SetupDiGetDeviceRegistryPropertyEnum, ByVal PropertyRegDataType As IntPtr, ByVal PropertyBuffer As Byte(), ByVal PropertyBufferSize As Integer, ByRef RequiredSize As Integer) As Boolean

    ''' <summary>
    ''' Returns a CONFIGRET code in which 0 means success.
    ''' </summary>
    Private Declare Unicode Function CM_Get_Parent Lib "setupapi.dll" Alias "CM_Get_Parent" (ByRef dnParentDevInst As UInteger, ByVal dnDevInst As UInteger, ByVal Flags As UInteger) As Integer

    Private Declare Unicode Function CM_Get_Child Lib "setupapi.dll" Alias "CM_Get_Child" (ByRef dnChildDevInst As UInteger, ByVal dnDevInst As UInteger, ByVal Flags As UInteger) As Integer

    ''' <summary>
    ''' The reported length excludes the terminating null.
    ''' </summary>
    Private Declare Unicode Function CM_Get_Device_ID_Size Lib "setupapi.dll" Alias "CM_Get_Device_ID_Size" (ByRef BufferLen As UInteger, ByVal dnDevInst As UInteger, ByVal Flags As UInteger) As Integer

    ''' <summary>
    ''' The length counts UTF-16 characters, so the byte array needs two bytes per character.
    ''' </summary>
    Private Declare Unicode Function CM_Get_Device_ID Lib "setupapi.dll" Alias "CM_Get_Device_IDW" (ByVal dnDevInst As UInteger, ByVal PropertyBuffer As Byte(), ByVal PropertyBufferSize As Integer, ByVal Flags As UInteger) As Integer

    ''' <summary>
    ''' SetLastError lets Marshal.GetLastWin32Error report failures, and the IntPtr buffer must be
    ''' unmanaged memory the caller allocates and frees.
    ''' </summary>
    <DllImport("Setupapi.dll", EntryPoint:="SetupDiGetDeviceProperty", CharSet:=CharSet.Unicode, SetLastError:=True)> _
    Public Shared Function SetupDiGetDeviceProperty(ByVal deviceInfoSet As IntPtr, <[In]()> ByRef DeviceInfoData As SP_DEVINFO_DATA, <[In]()> ByRef propertyKey As DEVPROPKEY, <Out()> ByRef propertyType As UInteger, ByVal propertyBuffer As IntPtr, ByVal propertyBufferSize As UInteger, <Out()> ByRef requiredSize As UInteger, ByVal flags As UInteger) As Boolean
    End Function

    Private Declare Unicode Function SetupDiDestroyDeviceInfoList Lib "setupapi.dll" Alias "SetupDiDestroyDeviceInfoList" (ByVal DeviceInfoSet As IntPtr) As Boolean

End Class

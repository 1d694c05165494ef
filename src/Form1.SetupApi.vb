Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A format GUID plus a property id names one device property; the USB list worker fills one in
    ''' and passes it to SetupDiGetDeviceProperty.
    ''' </summary>
    Public Structure DEVPROPKEY
        Public fmtid As Guid
        Public pid As UInteger
    End Structure

    ''' <summary>
    ''' Each value is a separate bit, so flags can be Or-combined, as the USB list worker does with
    ''' PRESENT, ALLCLASSES and PROFILE.
    ''' </summary>
    <Flags()>
    Public Enum DiGetClassFlags As UInteger
        DIGCF_DEFAULT = 1UI
        DIGCF_PRESENT = 2UI
        DIGCF_ALLCLASSES = 4UI
        DIGCF_PROFILE = 8UI
        DIGCF_DEVICEINTERFACE = 16UI
    End Enum

    Public Structure SP_DEVICE_INTERFACE_DATA
        Public cbSize As Integer
        Public InterfaceClassGuid As Guid
        Public Flags As Integer
        Public Reserved As IntPtr
    End Structure

    Public Structure SP_DEVICE_INTERFACE_DETAIL_DATA
        Public cbSize As Integer
        ''' <summary>
        ''' DevicePath is marshalled as a fixed 260-character inline buffer, not as a pointer.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260)>
        Public DevicePath As String
    End Structure

    Public Structure SP_DEVINFO_DATA
        ''' <summary>
        ''' The USB list worker sets CbSize to Marshal.SizeOf of this structure before each
        ''' SetupDiEnumDeviceInfo call.
        ''' </summary>
        Public CbSize As UInteger
        Public ClassGuid As Guid
        ''' <summary>
        ''' DevInst is the device node handle passed to CM_Get_Parent and CM_Get_Child.
        ''' </summary>
        Public DevInst As UInteger
        Public Reserved As IntPtr
    End Structure

    ''' <summary>
    ''' These numbers are sent to SetupDiGetDeviceRegistryProperty as property codes. The UNUSED
    ''' entries keep the later codes at their fixed values.
    ''' </summary>
    Public Enum SetupDiGetDeviceRegistryPropertyEnum As UInteger
        SPDRP_DEVICEDESC = 0UI
        SPDRP_HARDWAREID = 1UI
        SPDRP_COMPATIBLEIDS = 2UI
        SPDRP_UNUSED0 = 3UI
        SPDRP_SERVICE = 4UI
        SPDRP_UNUSED1 = 5UI
        SPDRP_UNUSED2 = 6UI
        SPDRP_CLASS = 7UI
        SPDRP_CLASSGUID = 8UI
        SPDRP_DRIVER = 9UI
        SPDRP_CONFIGFLAGS = 10UI
        SPDRP_MFG = 11UI
        SPDRP_FRIENDLYNAME = 12UI
        SPDRP_LOCATION_INFORMATION = 13UI
        SPDRP_PHYSICAL_DEVICE_OBJECT_NAME = 14UI
        SPDRP_CAPABILITIES = 15UI
        SPDRP_UI_NUMBER = 16UI
        SPDRP_UPPERFILTERS = 17UI
        SPDRP_LOWERFILTERS = 18UI
        SPDRP_BUSTYPEGUID = 19UI
        SPDRP_LEGACYBUSTYPE = 20UI
        SPDRP_BUSNUMBER = 21UI
        SPDRP_ENUMERATOR_NAME = 22UI
        SPDRP_SECURITY = 23UI
        SPDRP_SECURITY_SDS = 24UI
        SPDRP_DEVTYPE = 25UI
        SPDRP_EXCLUSIVE = 26UI
        SPDRP_CHARACTERISTICS = 27UI
        SPDRP_ADDRESS = 28UI
        SPDRP_UI_NUMBER_DESC_FORMAT = 29UI
        SPDRP_DEVICE_POWER_DATA = 30UI
        SPDRP_REMOVAL_POLICY = 31UI
        SPDRP_REMOVAL_POLICY_HW_DEFAULT = 32UI
        SPDRP_REMOVAL_POLICY_OVERRIDE = 33UI
        SPDRP_INSTALL_STATE = 34UI
        SPDRP_LOCATION_PATHS = 35UI
        SPDRP_BASE_CONTAINERID = 36UI
    End Enum
End Class

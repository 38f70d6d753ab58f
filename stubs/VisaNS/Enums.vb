' Stand-in for the enumerations of the NationalInstruments.VisaNS library that MineVia uses.
' Numeric values follow the VISA specification's constants (VI_INTF_*, VI_ASRL_FLOW_*, VI_PROT_*).

Namespace NationalInstruments.VisaNS

    ''' <summary>The kind of interface a resource name starts with.</summary>
    Public Enum HardwareInterfaceType As Short
        Gpib = 1
        Vxi = 2
        GpibVxi = 3
        Serial = 4
        Pxi = 5
        Tcpip = 6
        Usb = 7
    End Enum

    ''' <summary>Serial flow control. Kept only as a setting: the stand-in's carrier is TCP.</summary>
    <Flags>
    Public Enum FlowControlTypes
        None = 0
        XonXoff = 1
        RtsCts = 2
        DtrDsr = 4
    End Enum

    ''' <summary>Transfer protocol of a message-based session. Kept only as a setting.</summary>
    Public Enum IOProtocol As Short
        Normal = 1
        Fdc = 2
        HS488 = 3
        Protocol4882Strs = 4
    End Enum

End Namespace

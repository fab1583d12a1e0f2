' Stand-in for the host program's SDK (see README): the host's function and load-option enums.
Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
    ''' <summary>
    ''' Enums shared by the host and its plug-ins.
    ''' </summary>
    Public Class CEnumDefine

        ''' <summary>
        ''' The functions of a device that the host loads, stamps and asks a plug-in about.
        ''' </summary>
        Public Enum EFunction
            SYSTEM = 0
            COUNTER
            ADDRESS
            AUTH
            ADMIN
            CONFIRMADMIN_FOR_READFILE
            ''' <summary>The same functions under the names the load settings use.</summary>
            <System.Xml.Serialization.XmlIgnore()> AddressBook = ADDRESS
            <System.Xml.Serialization.XmlIgnore()> UserAuth = AUTH
            <System.Xml.Serialization.XmlIgnore()> Setting = ADMIN
            <System.Xml.Serialization.XmlIgnore()> AdminCustomization = ADMIN
        End Enum

        ''' <summary>
        ''' When a function is read from the device: each time the device is opened, or only when asked.
        ''' </summary>
        Public Enum ELoadOption
            Always = 0
            OnDemand
        End Enum

    End Class
End Namespace

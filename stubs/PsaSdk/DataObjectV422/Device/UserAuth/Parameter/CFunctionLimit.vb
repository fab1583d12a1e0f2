' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' The functions a user may use.
    ''' </summary>
    Public Class CFunctionLimit
        ''' <summary>"true"/"false"; IsEnablePrint reads it as Boolean.</summary>
        Public Property EnablePrint As String = "true"
        ''' <summary>"true"/"false"; IsEnableScan reads it as Boolean.</summary>
        Public Property EnableScan As String = "true"
        ''' <summary>"true"/"false"; IsEnablePrintSend reads it as Boolean.</summary>
        Public Property EnablePrintSend As String = "true"
        ''' <summary>"true"/"false"; IsEnableCopy reads it as Boolean.</summary>
        Public Property EnableCopy As String = "true"
        ''' <summary>"true"/"false"; IsEnableFaxSend reads it as Boolean.</summary>
        Public Property EnableFaxSend As String = "true"
        ''' <summary>"true"/"false"; IsEnableBox reads it as Boolean.</summary>
        Public Property EnableBox As String = "true"
        ''' <summary>"true"/"false"; IsEnableScanToUsb reads it as Boolean.</summary>
        Public Property EnableScanToUsb As String = "true"
        ''' <summary>"On", "FaxOnly" or "Off"; IsEnableAddressManualInput is True unless "Off".</summary>
        Public Property EnableAddressManualInput As String = "On"
        ''' <summary>"true"/"false"; IsEnableAuthDevice reads it as Boolean.</summary>
        Public Property EnableAuthDevice As String = "true"
        ''' <summary>"true"/"false"; IsEnableMobilePrint reads it as Boolean.</summary>
        Public Property EnableMobilePrint As String = "true"
        ''' <summary>"true"/"false"; IsEnableUsbRead reads it as Boolean.</summary>
        Public Property EnableUsbRead As String = "true"
        ''' <summary>"true"/"false"; IsEnableWebBrowser reads it as Boolean.</summary>
        Public Property EnableWebBrowser As String = "true"

        <XmlIgnore()> Public Property IsEnablePrint As Boolean
            Get
                Return ToBoolean(EnablePrint)
            End Get
            Set(ByVal value As Boolean)
                EnablePrint = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableScan As Boolean
            Get
                Return ToBoolean(EnableScan)
            End Get
            Set(ByVal value As Boolean)
                EnableScan = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnablePrintSend As Boolean
            Get
                Return ToBoolean(EnablePrintSend)
            End Get
            Set(ByVal value As Boolean)
                EnablePrintSend = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableCopy As Boolean
            Get
                Return ToBoolean(EnableCopy)
            End Get
            Set(ByVal value As Boolean)
                EnableCopy = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableFaxSend As Boolean
            Get
                Return ToBoolean(EnableFaxSend)
            End Get
            Set(ByVal value As Boolean)
                EnableFaxSend = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableBox As Boolean
            Get
                Return ToBoolean(EnableBox)
            End Get
            Set(ByVal value As Boolean)
                EnableBox = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableScanToUsb As Boolean
            Get
                Return ToBoolean(EnableScanToUsb)
            End Get
            Set(ByVal value As Boolean)
                EnableScanToUsb = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableAddressManualInput As Boolean
            Get
                Return EnableAddressManualInput <> "Off"
            End Get
            Set(ByVal value As Boolean)
                EnableAddressManualInput = If(value, "On", "Off")
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableAuthDevice As Boolean
            Get
                Return ToBoolean(EnableAuthDevice)
            End Get
            Set(ByVal value As Boolean)
                EnableAuthDevice = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableMobilePrint As Boolean
            Get
                Return ToBoolean(EnableMobilePrint)
            End Get
            Set(ByVal value As Boolean)
                EnableMobilePrint = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableUsbRead As Boolean
            Get
                Return ToBoolean(EnableUsbRead)
            End Get
            Set(ByVal value As Boolean)
                EnableUsbRead = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableWebBrowser As Boolean
            Get
                Return ToBoolean(EnableWebBrowser)
            End Get
            Set(ByVal value As Boolean)
                EnableWebBrowser = ToText(value)
            End Set
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace

' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' Where an address sends to: the send mode (Email, Fax, Box ...) and that mode's settings.
    ''' </summary>
    Public Class CAddressInfo
        Public Property SendMode As String = "None"
        Public Property AbbrNo As String = ""
        Public Property GroupAbbrNo As String = ""
        Public Property EmailMode As CEmailMode = New CEmailMode
        Public Property IfaxMode As CEmailMode = New CEmailMode
        Public Property FaxMode As CPhoneMode = New CPhoneMode
        Public Property SipFaxMode As CPhoneMode = New CPhoneMode
        Public Property BoxMode As CBoxMode = New CBoxMode
        Public Property SmbMode As CFileServerMode = New CFileServerMode
        Public Property FtpServerMode As CFileServerMode = New CFileServerMode
        Public Property WebDavMode As CFileServerMode = New CFileServerMode
        Public Property IPAddressFaxMode As CFileServerMode = New CFileServerMode
        Public Property SmimeSetting As CSMimeSetting = New CSMimeSetting
        Public Property SmimeData As String = ""

        ''' <summary>The number of the speed dial as shown: without leading zeros ("001" shows "1").</summary>
        <XmlIgnore()> Public ReadOnly Property DispAbbrNo As String
            Get
                Return DispNo(AbbrNo)
            End Get
        End Property

        ''' <summary>The number of the group as shown: without leading zeros ("001" shows "1").</summary>
        <XmlIgnore()> Public ReadOnly Property DispGroupAbbrNo As String
            Get
                Return DispNo(GroupAbbrNo)
            End Get
        End Property

        ''' <summary>A number without leading zeros; a text that is no number as it is.</summary>
        Friend Shared Function DispNo(ByVal strNo As String) As String
            Dim intNo As Integer
            If Integer.TryParse(strNo, intNo) Then
                Return intNo.ToString()
            End If
            Return strNo
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

    ''' <summary>
    ''' A fax destination.
    ''' </summary>
    Public Class CPhoneMode
        Public Property PhoneNumber As String = ""
    End Class

    ''' <summary>
    ''' A file server destination (SMB, FTP, WebDAV).
    ''' </summary>
    Public Class CFileServerMode
        Public Property Host As String = ""
        Public Property Address As String = ""
        Public Property PortNo As String = ""
    End Class

End Namespace

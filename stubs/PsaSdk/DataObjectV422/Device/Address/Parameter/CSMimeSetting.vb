' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' The S/MIME certificate of an e-mail destination (CertData: the certificate, DER).
    ''' </summary>
    Public Class CSMimeSetting
        Public Property AddressNo As String = ""
        Public Property CertData As Byte()

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CSMimeSetting
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace

' Stand-in for the host program's SDK (see README): converts a v2.0 speed dial to the v4.22 format.
Imports DataObjectV2 = DRADEVIO.bt.psa.v2.DataObject
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V20toV422.Address
    ''' <summary>
    ''' Converts v2.0 speed dials to the v4.22 format.
    ''' </summary>
    Public Class CAbbr

        ''' <summary>
        ''' The speed dial in the v4.22 format: the entry its XML holds, with its number, search key and
        ''' edit state; written into objTarget, or into a new entry when objTarget is Nothing.
        ''' </summary>
        Public Shared Function ConvertItem(ByVal objItem As DataObjectV2.Device.Address.CAbbr,
                                           ByVal objTarget As DataObjectV422.Device.Address.CAbbr) As DataObjectV422.Device.Address.CAbbr
            Dim objResult As DataObjectV422.Device.Address.CAbbr = CConvertXml.FillFromXml(objItem.Data, objTarget)
            With objResult
                .AbbrNo = objItem.AbbrNo
                .SearchKey = objItem.SearchKey
                .EditFlag = CConvertXml.ConvertEnum(objItem.EditFlag, .EditFlag)
            End With
            Return objResult
        End Function

    End Class
End Namespace

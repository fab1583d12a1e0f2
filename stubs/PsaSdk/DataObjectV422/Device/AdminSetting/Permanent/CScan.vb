' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Scan settings.
    ''' </summary>
    Public Class CScan
        Public Property ScanFunction As Parameter.CScanFunction = New Parameter.CScanFunction
        Public Property CompressMono As String = "Mh"
        Public Property CompressJpeg As String = "Standard"
        Public Property CompactPdfQuality As String = "Standard"
        Public Property ScanToUsb As Parameter.CScanToUsb = New Parameter.CScanToUsb
        Public Property OcrSetting As String = "Speed"
        Public Property GraphicOutline As String = "Off"
        Public Property ScanDefault As Parameter.CScanDefault = New Parameter.CScanDefault
        Public Property SubjectSettingList As Parameter.CSubjectSettingCollection = New Parameter.CSubjectSettingCollection
        Public Property ContentSettingList As Parameter.CContentSettingCollection = New Parameter.CContentSettingCollection
        Public Property PrefixSettingList As Parameter.CPrefixSettingCollection = New Parameter.CPrefixSettingCollection
        Public Property SuffixSettingList As Parameter.CSuffixSettingCollection = New Parameter.CSuffixSettingCollection
        Public Property SearchablePdfLanguageList As Parameter.CSearchablePdfLanguageCollection = New Parameter.CSearchablePdfLanguageCollection

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CScan
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace

' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' What a user may see: by level or by groups.
    ''' </summary>
    Public Class CUserReferLicence
        Public Property ReferLevelSetting As CUserReferLevelSetting = New CUserReferLevelSetting
        Public Property ReferGroupSetting As CUserReferGroupSetting = New CUserReferGroupSetting

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

    ''' <summary>
    ''' A user's refer level.
    ''' </summary>
    Public Class CUserReferLevelSetting
        ''' <summary>"true"/"false"; IsEnableReferLevel reads it as Boolean.</summary>
        Public Property EnableReferLevel As String = "false"
        Public Property ReferLevel As String = "0"

        <XmlIgnore()> Public Property IsEnableReferLevel As Boolean
            Get
                Return ToBoolean(EnableReferLevel)
            End Get
            Set(ByVal value As Boolean)
                EnableReferLevel = ToText(value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A user's refer groups.
    ''' </summary>
    Public Class CUserReferGroupSetting
        ''' <summary>"true"/"false"; IsEnableReferGroup reads it as Boolean.</summary>
        Public Property EnableReferGroup As String = "false"
        Public Property ReferGroupList As CUserReferGroupCollection = New CUserReferGroupCollection

        <XmlIgnore()> Public Property IsEnableReferGroup As Boolean
            Get
                Return ToBoolean(EnableReferGroup)
            End Get
            Set(ByVal value As Boolean)
                EnableReferGroup = ToText(value)
            End Set
        End Property
    End Class

End Namespace

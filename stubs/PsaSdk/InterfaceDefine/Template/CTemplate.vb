' Stand-in for the host program's SDK (see README): the host's user and account templates.
Imports DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth

Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
    ''' <summary>
    ''' The templates a new user or account starts from. Each list starts with one blank template,
    ''' its default; with AutoApply the default is used without asking.
    ''' </summary>
    Public Class CTemplate
        Public Property UserTemplateAutoApply As Boolean
        Public Property TrackTemplateAutoApply As Boolean
        Public Property UserTemplateList As New CUserTemplateList
        Public Property TrackTemplateList As New CTrackTemplateList

        Public Sub New()
            Me.UserTemplateList.Add(New CUserTemplate With {.Name = "Default"})
            Me.TrackTemplateList.Add(New CTrackTemplate With {.Name = "Default"})
        End Sub
    End Class

    ''' <summary>A named user template.</summary>
    Public Class CUserTemplate
        Public Property Name As String = ""
        Public Property Template As New CUserInfo
    End Class

    ''' <summary>A named account template.</summary>
    Public Class CTrackTemplate
        Public Property Name As String = ""
        Public Property Template As New CTrackInfo
    End Class

    ''' <summary>The user templates and which one is the default.</summary>
    Public Class CUserTemplateList
        Inherits List(Of CUserTemplate)
        Public Property DefaultIndex As Integer
    End Class

    ''' <summary>The account templates and which one is the default.</summary>
    Public Class CTrackTemplateList
        Inherits List(Of CTrackTemplate)
        Public Property DefaultIndex As Integer
    End Class
End Namespace

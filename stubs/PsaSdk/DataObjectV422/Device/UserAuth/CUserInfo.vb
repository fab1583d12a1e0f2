' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth

    ''' <summary>
    ''' A user: settings, card data, counters and edit state.
    ''' </summary>
    Public Class CUserInfo
        Public Property AuthUserSetting As Parameter.CAuthUserSetting = New Parameter.CAuthUserSetting
        Public Property UserAuthData As Parameter.CUserAuthData = New Parameter.CUserAuthData
        Public Property AuthCounter As Parameter.CAuthCounter = New Parameter.CAuthCounter
        Public Property EditFlag As CEnumDefine.EEditFlag
        ''' <summary>"true"/"false"; IsExecuteCounterClear reads it as Boolean.</summary>
        Public Property ExecuteCounterClear As String = "false"
        ''' <summary>Shown in the list (False while a new user is being made).</summary>
        Public Property IsDisplayValue As Boolean = True

        <XmlIgnore()> Public Property IsExecuteCounterClear As Boolean
            Get
                Return ToBoolean(ExecuteCounterClear)
            End Get
            Set(ByVal value As Boolean)
                ExecuteCounterClear = ToText(value)
            End Set
        End Property

        ''' <summary>True when the entry holds valid data: not empty, deleted or in error.</summary>
        Public Function IsEntry() As Boolean
            Return CEditFlag.IsEntry(EditFlag)
        End Function

        ''' <summary>True when the entry failed a check.</summary>
        Public Function IsError() As Boolean
            Return CEditFlag.IsError(EditFlag)
        End Function

        ''' <summary>True when the entry is to be deleted.</summary>
        Public Function IsDeleted() As Boolean
            Return CEditFlag.IsDeleted(EditFlag)
        End Function

        ''' <summary>True when the row holds an entry (valid or in error) that is not deleted.</summary>
        Public Function IsExist() As Boolean
            Return IsEntry() OrElse IsError()
        End Function

        ''' <summary>True when the entry differs from the device: edited, or its counters to be cleared.</summary>
        Public Function IsEdited() As Boolean
            Return CEditFlag.IsEdited(EditFlag) OrElse IsExecuteCounterClear
        End Function

        ''' <summary>Sets the settings of a new entry; the edit flag stays.</summary>
        Public Sub SetDefault()
            ResetToNew(Me, "EditFlag")
        End Sub

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CUserInfo
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace

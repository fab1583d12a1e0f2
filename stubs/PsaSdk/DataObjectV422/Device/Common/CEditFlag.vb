' Stand-in for the host program's SDK (see README): what an edit flag (CEnumDefine.EEditFlag) says
' about its entry, for the IsEntry, IsError, IsEdited and IsDeleted members of the data objects,
' and the "true"/"false" text of the settings that the plug-in also reads as Boolean (IsXxx).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

    Friend Module CEditFlag

        ''' <summary>True when the entry holds data: not empty, deleted or in error.</summary>
        Public Function IsEntry(ByVal enmFlag As CEnumDefine.EEditFlag) As Boolean
            Select Case enmFlag
                Case CEnumDefine.EEditFlag.None, CEnumDefine.EEditFlag.Modify, CEnumDefine.EEditFlag.Update, _
                     CEnumDefine.EEditFlag.Add, CEnumDefine.EEditFlag.Move, CEnumDefine.EEditFlag.Copy, _
                     CEnumDefine.EEditFlag.NoSettingRegister, CEnumDefine.EEditFlag.NoSettingEdited
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>True when the entry failed a check.</summary>
        Public Function IsError(ByVal enmFlag As CEnumDefine.EEditFlag) As Boolean
            Select Case enmFlag
                Case CEnumDefine.EEditFlag.Error, CEnumDefine.EEditFlag.BothDevice, CEnumDefine.EEditFlag.ErrorDeleted, _
                     CEnumDefine.EEditFlag.CannotImportData, CEnumDefine.EEditFlag.CannotImportBackup
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>
        ''' True when the entry differs from the device: added, changed, moved, deleted or to be
        ''' sent again (Update).
        ''' </summary>
        Public Function IsEdited(ByVal enmFlag As CEnumDefine.EEditFlag) As Boolean
            Select Case enmFlag
                Case CEnumDefine.EEditFlag.Modify, CEnumDefine.EEditFlag.Add, CEnumDefine.EEditFlag.Delete, _
                     CEnumDefine.EEditFlag.Change, CEnumDefine.EEditFlag.Move, CEnumDefine.EEditFlag.Copy, _
                     CEnumDefine.EEditFlag.NoSettingEdited, CEnumDefine.EEditFlag.OnlySrc, CEnumDefine.EEditFlag.OnlyDst, _
                     CEnumDefine.EEditFlag.Update
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>True when the entry is to be deleted.</summary>
        Public Function IsDeleted(ByVal enmFlag As CEnumDefine.EEditFlag) As Boolean
            Return enmFlag = CEnumDefine.EEditFlag.Delete
        End Function

        ''' <summary>The Boolean a "true"/"false" setting holds (any case; anything else is False).</summary>
        Public Function ToBoolean(ByVal strValue As String) As Boolean
            Return String.Equals(strValue, Boolean.TrueString, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>The setting text of a Boolean.</summary>
        Public Function ToText(ByVal blnValue As Boolean) As String
            Return If(blnValue, "true", "false")
        End Function

        ''' <summary>
        ''' Sets every setting of obj to that of a new object of its type, but the named ones (an
        ''' entry's number, its edit flag).
        ''' </summary>
        Public Sub ResetToNew(ByVal obj As Object, ByVal ParamArray astrKeep As String())
            Dim objNew As Object = Activator.CreateInstance(obj.GetType())
            For Each objProperty As Reflection.PropertyInfo In obj.GetType().GetProperties()
                If objProperty.CanWrite AndAlso objProperty.GetIndexParameters().Length = 0 AndAlso Array.IndexOf(astrKeep, objProperty.Name) < 0 Then
                    objProperty.SetValue(obj, objProperty.GetValue(objNew, Nothing), Nothing)
                End If
            Next
        End Sub

    End Module

End Namespace

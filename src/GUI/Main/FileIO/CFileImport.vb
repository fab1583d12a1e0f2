' Lets the user pick a device data file and enter a key, loads it through
' CLocalFileConctol.ImportLocalFile, and accepts it only if its SysObjectId and MacAddress match
' the registered device. ExecuteImportAddress then strips box-send settings from address entries
' and runs the import validators. It also calls setAddressDataEditFlag, which marks the working
' data as updates and turns every DeviceDataB02 entry into a blank delete record.
' ExecuteImportAuthSetting instead compares the file with the current device's HDD, security and
' auth-device settings, and records why it refused in public flag fields. Both methods return the
' imported CDevice through the ByRef argument only on success, so callers read UserCancel and the
' other flags after the call to tell a cancel from a rejected file.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.Main.FileIO

    ''' <summary>
    ''' The public Boolean fields are the result channel of the import methods. A caller reads them
    ''' after each call, so they describe the most recent call on this instance.
    ''' </summary>
    Public Class CFileImport
        ''' <summary>
        ''' Owner window for the file dialog and the key dialog in both import methods, so they open
        ''' modal over it.
        ''' </summary>
        Private m_ParentForm As Form

        ''' <summary>
        ''' Set to True only when the user dismisses the file dialog or the key dialog. A rejected
        ''' file returns False with this still False, which lets the caller tell a cancel from a
        ''' failed import.
        ''' </summary>
        Public UserCancel As Boolean = False
        ''' <summary>
        ''' Set by ExecuteImportAuthSetting when the file's SecurityLevel or PasswordAgreement
        ''' differs from the current device's. That mismatch also makes the import fail.
        ''' </summary>
        Public OnSecurity As Boolean = False
        ''' <summary>
        ''' Raised on a SysObjectId or MacAddress mismatch, which fails the import, and also on a
        ''' card or biometric conflict, which does not fail it.
        ''' </summary>
        Public bDeviceConflict As Boolean = False
        ''' <summary>
        ''' Raised by ExecuteImportAuthSetting when the file needs an HDD the current device lacks,
        ''' or when it uses LocalMFP authentication. Both cases fail the import.
        ''' </summary>
        Public bOptionConflict As Boolean = False

        ''' <summary>
        ''' Starts True for a new instance and is only ever set to False, never back to True. Once
        ''' cleared, card and biometric conflict checks are skipped on every later auth import
        ''' through the same instance.
        ''' </summary>
        Public CanUseAuthDevice As Boolean = True

        ''' <summary>
        ''' The form is stored and used as the owner of every dialog this class opens.
        ''' </summary>
        Public Sub New(ByVal _parent As Form)
            m_ParentForm = _parent
        End Sub
        ''' <summary>
        ''' Exec File Import
        ''' </summary>
        ''' <param name="_Device">Import Result</param>
        ''' <param name="_DeviceManagementInfo">Device Management Info</param>
        ''' <param name="_HelpFolderPath">Help Folder Path</param>
        ''' <returns>Success(true)/Failure(false)</returns>
        ''' <remarks></remarks>
        Public Function ExecuteImportAddress(ByRef _Device As CDevice, ByVal _DeviceManagementInfo As PSA.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, ByVal _HelpFolderPath As String, _devDate As String) As Boolean

            ' Reset first, so a value left from an earlier call on this instance cannot be
            ' mistaken for a cancel of this one.
            UserCancel = False

            Dim dlg As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
            dlg.DefaultExt = CConst.MFP_FILE_EXT
            dlg.Filter = CConst.MFP_FILE_FILTER

            ' Only Cancel counts as the user backing out. Any other result goes on with the chosen
            ' file name.
            If dlg.ShowDialog(m_ParentForm) = DialogResult.Cancel Then
                UserCancel = True
                Return False
            End If

            Dim ImptFilePath As String = dlg.FileName

            'Imput secret key
            Dim keyDlg As FInputCryptoKey = New FInputCryptoKey(_HelpFolderPath, FInputCryptoKey.OpenMode.DoRestore)
            keyDlg.EnableConfirm = False
            ' Any result other than OK counts as a cancel. The dialog is disposed on both paths
            ' before the method continues or returns.
            If keyDlg.ShowDialog(m_ParentForm) <> DialogResult.OK Then
                keyDlg.Dispose()
                UserCancel = True
                Return False
            End If

            Dim Key As String = keyDlg.Key
            keyDlg.Dispose()

            'Exec File Import
            Dim impRes As PSA.v4.DataObjectV422.CDevice = MainControl.CLocalFileConctol.ImportLocalFile(ImptFilePath, Key)

            ' True means the import may go on. Each failed check below only
            ' clears it, so one mismatch is enough to reject the file.
            Dim ImportOkFlg As Boolean = True
            ' Both identity fields must equal the registered device's values, so a file taken from
            ' another device or model is refused even if it decrypts.
            If impRes Is Nothing Then
                ImportOkFlg = False
            Else
                'Suitable data for registered device
                If impRes.SysObjectId <> _DeviceManagementInfo.SysObjectId Then
                    ImportOkFlg = False
                End If

                If impRes.MacAddress <> _DeviceManagementInfo.MacAddress Then
                    ImportOkFlg = False
                End If

            End If


            ' On rejection _Device is not touched, so the caller's reference keeps whatever it
            ' held before the call.
            If Not ImportOkFlg Then
                Return False
            End If

            ' The working copy and the B01 copy are both taken from the file's DeviceDataB02
            ' before any editing. The edits below then act on DeviceData, and
            ' setAddressDataEditFlag later rewrites B02 and B01.
            impRes.DeviceData = impRes.DeviceDataB02.Copy
            impRes.DeviceDataB01 = impRes.DeviceDataB02.Copy

            'using Data editing process
            '1.Delete sendmode "Box" setting
            For Each adAbbr As PSA.v4.DataObjectV422.Device.Address.CAbbr In impRes.DeviceData.Address.AbbrCollection
                ' Only entries whose send mode is DeviceFolderSend get a new empty BoxMode with a
                ' blank BoxID. Entries with other send modes keep their BoxMode as loaded.
                If adAbbr.WhatIsMySendMode = PSA.v4.DataObjectV422.Device.Common.CEnumDefine.SendModeType.DeviceFolderSend Then
                    adAbbr.SendConfiguration.AddressInfo.BoxMode = New PSA.v4.DataObjectV422.Device.Address.Parameter.CBoxMode()
                    adAbbr.SendConfiguration.AddressInfo.BoxMode.BoxID = ""
                End If
            Next
            ' Program keys get the same box clearing as abbreviated entries, so neither list
            ' carries a folder-send box ID over from the file.
            For Each pKey As PSA.v4.DataObjectV422.Device.Address.CProgramKey In impRes.DeviceData.Address.ProgramKeyCollection
                If pKey.WhatIsMySendMode = PSA.v4.DataObjectV422.Device.Common.CEnumDefine.SendModeType.DeviceFolderSend Then
                    pKey.SendConfiguration.AddressInfo.BoxMode = New PSA.v4.DataObjectV422.Device.Address.Parameter.CBoxMode()
                    pKey.SendConfiguration.AddressInfo.BoxMode.BoxID = ""
                End If
            Next

            '2. Address data import validate
            CAbbr.ImportDataValidator(impRes.DeviceData.Address.AbbrCollection, Boolean.TrueString, _devDate, impRes.DeviceData.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.IsInstalled And impRes.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SystemConnection.IsPrefixSuffix)
            ' Program keys are checked with the same flag string, date and HDD/prefix-suffix
            ' condition as the abbreviated entries above.
            CProgramKey.ImportDataValidator(impRes.DeviceData.Address.ProgramKeyCollection, Boolean.TrueString, _devDate, impRes.DeviceData.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.IsInstalled And impRes.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SystemConnection.IsPrefixSuffix)

            CSubjectContent.ImportDataValidator(impRes.DeviceData.Address.ProgramPageNameInf.ProgramPageNameList)

            Dim dummy2 As String = ""
            ' The scan settings are validated after the address lists. They are the same
            ' PermanentSetting.Scan lists whose edit flags setAddressDataEditFlag adjusts next.
            CSubjectContent.Validator(impRes.DeviceData.DeviceAdminSetting.PermanentSetting.Scan, dummy2)
            '3. adjust all of edit flag
            If ImportOkFlg Then
                ' The edit flags are set only after box clearing and validation, so whatever the
                ' validators leave in DeviceData is what gets marked for update.
                setAddressDataEditFlag(impRes)
                _Device = impRes
            End If

            Return ImportOkFlg

        End Function
        ''' <summary>
        ''' Exec File Import
        ''' </summary>
        ''' <param name="_Device">Import Result</param>
        ''' <param name="_DeviceManagementInfo">Device Management Info</param>
        ''' <param name="_HelpFolderPath">Help Folder Path</param>
        ''' <returns>Success(true)/Failure(false)</returns>
        ''' <remarks></remarks>
        Public Function ExecuteImportAuthSetting(ByRef _Device As CDevice, _CurrentDevice As CDevice, ByVal _DeviceManagementInfo As PSA.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, ByVal _HelpFolderPath As String) As Boolean
            ' UserCancel and the three conflict flags are reset for this call. CanUseAuthDevice is
            ' not reset here.
            UserCancel = False
            OnSecurity = False
            bDeviceConflict = False
            bOptionConflict = False

            Dim dlg As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
            dlg.DefaultExt = CConst.MFP_FILE_EXT
            dlg.Filter = CConst.MFP_FILE_FILTER

            If dlg.ShowDialog(m_ParentForm) = DialogResult.Cancel Then
                UserCancel = True
                Return False
            End If

            Dim ImptFilePath As String = dlg.FileName

            'Imput secret key
            Dim keyDlg As FInputCryptoKey = New FInputCryptoKey(_HelpFolderPath, FInputCryptoKey.OpenMode.DoAuthRestore)
            keyDlg.EnableConfirm = False
            If keyDlg.ShowDialog(m_ParentForm) <> DialogResult.OK Then
                keyDlg.Dispose()
                UserCancel = True
                Return False
            End If

            Dim Key As String = keyDlg.Key
            keyDlg.Dispose()

            'Exec File Import
            Dim impRes As PSA.v4.DataObjectV422.CDevice = MainControl.CLocalFileConctol.ImportLocalFile(ImptFilePath, Key)

            ' Checks below do not stop at the first failure. Every one runs, so all flags
            ' describing the reasons for a rejection are set together.
            Dim ImportOkFlg As Boolean = True
            If impRes Is Nothing Then
                ImportOkFlg = False
            Else
                'Suitable data for registered device
                If impRes.SysObjectId <> _DeviceManagementInfo.SysObjectId Then
                    ImportOkFlg = False
                    bDeviceConflict = True
                End If

                If impRes.MacAddress <> _DeviceManagementInfo.MacAddress Then
                    ImportOkFlg = False
                    bDeviceConflict = True
                End If

                ' When the files' Installed values differ, the import is refused only if the file
                ' has IsInstalled True and the current device has it False. Any other difference
                ' forces the file's IsInstalled to True and scales its auth counts.
                If Not impRes.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.Installed.Equals(_CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.Installed) Then
                    If impRes.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.IsInstalled AndAlso Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.IsInstalled Then
                        ImportOkFlg = False
                        bOptionConflict = True
                    Else
                        'HDDは強制的にインストールさせる
                        impRes.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.IsInstalled = True

                        '最大台数*10
                        Dim MaxEntryNumber As Integer = 0
                        Dim MaxEntry As Integer = 0

                        ' Both strings must parse as integers or neither is changed. For example,
                        ' AssignedAuthUser "5" and MaxEntry "100" become "50" and "1000", while a
                        ' non-numeric MaxEntry leaves both values as they were.
                        If Integer.TryParse(impRes.DeviceDataB02.Authentication.AuthSetting.AuthMode.AssignedAuthUser, MaxEntryNumber) AndAlso
                            Integer.TryParse(impRes.DeviceDataB02.Authentication.AuthCapability.MaxEntry, MaxEntry) Then

                            Dim DisplayNo = MaxEntryNumber * 10

                            impRes.DeviceDataB02.Authentication.AuthSetting.AuthMode.AssignedAuthUser = CStr(DisplayNo)
                            impRes.DeviceDataB02.Authentication.AuthCapability.MaxEntry = CStr(MaxEntry * 10)
                        End If
                    End If
                End If

                ' A file whose authentication mode is LocalMFP is refused as an option conflict
                ' whatever the current device's settings are.
                If impRes.DeviceDataB02.Authentication.AuthSetting.AuthenticateMode = PSA.v4.DataObjectV422.Device.UserAuth.CAuthSetting.EAuthMode.LocalMFP Then
                    ImportOkFlg = False
                    bOptionConflict = True
                End If

                ' The file's security level and password agreement must equal the current device's
                ' exactly. Either difference rejects the import and raises OnSecurity.
                If Not impRes.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Security.SecurityLevel.Equals(_CurrentDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Security.SecurityLevel) Then
                    ImportOkFlg = False
                    OnSecurity = True
                End If

                If Not impRes.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Security.PasswordAgreement.Equals(_CurrentDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Security.PasswordAgreement) Then
                    ImportOkFlg = False
                    OnSecurity = True
                End If

                ' The comparison goes through ToUpper, so "off" or "Off" also count. The field is
                ' cleared only when all three loading options are off.
                If impRes.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.CardAuthenticationDevice.ToUpper.Equals("OFF") AndAlso
                    impRes.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.BiometricAuthenticationDevice.ToUpper.Equals("OFF") AndAlso
                    impRes.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.LoadableDevice.ToUpper.Equals("OFF") Then

                    CanUseAuthDevice = False
                End If

                ' The same all-off test is applied to the current device. Either side having no
                ' auth device at all is enough to skip the card and biometric checks below.
                If _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.CardAuthenticationDevice.ToUpper.Equals("OFF") AndAlso
                    _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.BiometricAuthenticationDevice.ToUpper.Equals("OFF") AndAlso
                    _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.LoadableDevice.ToUpper.Equals("OFF") Then

                    CanUseAuthDevice = False
                End If

                ' Card and biometric conflicts only set bDeviceConflict and do not clear
                ' ImportOkFlg. The import still returns True, and the caller must check the flag.
                If CanUseAuthDevice Then
                    ' DeviceAuthMethod is compared case-sensitively with "CardAuth" and
                    ' "BiometricAuth". Any other value leads to no device-conflict check at all.
                    If impRes.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.DeviceAuthMethod.Equals("CardAuth") Then
                        If IsConflictCardAuth(impRes, _CurrentDevice) Then
                            bDeviceConflict = True
                        End If
                    ElseIf impRes.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.DeviceAuthMethod.Equals("BiometricAuth") Then
                        If IsConflictBioAuth(impRes, _CurrentDevice) Then
                            bDeviceConflict = True
                        End If
                    End If
                End If

            End If


            ' An auth import returns False only for identity, HDD, LocalMFP or security failures.
            ' bDeviceConflict from a card or biometric conflict can be True while this path still
            ' succeeds.
            If Not ImportOkFlg Then
                Return False
            End If

            ' Unlike the address import, no validators run here and edit flags are not touched.
            ' DeviceData and DeviceDataB01 are simply set from DeviceDataB02.Copy before
            ' returning.
            impRes.DeviceData = impRes.DeviceDataB02.Copy
            impRes.DeviceDataB01 = impRes.DeviceDataB02.Copy

            _Device = impRes

            Return True
        End Function

        ''' <summary>
        ''' set All Object adjust EditFlag
        ''' </summary>
        ''' <param name="_Device">device</param>
        ''' <remarks></remarks>
        Private Sub setAddressDataEditFlag(ByVal _Device As CDevice)

            ' In the working DeviceData, every list entry flagged None becomes Update, while
            ' entries already carrying another flag keep it. For example, flags None, Delete, None
            ' become Update, Delete, Update.
            For i As Integer = 0 To _Device.DeviceData.Address.AbbrCollection.Count - 1
                If _Device.DeviceData.Address.AbbrCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.None Then
                    _Device.DeviceData.Address.AbbrCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update
                End If
            Next

            ' Group entries get the same None-to-Update rule as the abbreviated entries above.
            For i As Integer = 0 To _Device.DeviceData.Address.GroupAbbrCollection.Count - 1
                If _Device.DeviceData.Address.GroupAbbrCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.None Then
                    _Device.DeviceData.Address.GroupAbbrCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update
                End If
            Next

            ' Program keys follow the same None-to-Update rule.
            For i As Integer = 0 To _Device.DeviceData.Address.ProgramKeyCollection.Count - 1
                If _Device.DeviceData.Address.ProgramKeyCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.None Then
                    _Device.DeviceData.Address.ProgramKeyCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update
                End If
            Next

            ' Program page names follow the same None-to-Update rule.
            For i As Integer = 0 To _Device.DeviceData.Address.ProgramPageNameInf.ProgramPageNameList.Count - 1
                If _Device.DeviceData.Address.ProgramPageNameInf.ProgramPageNameList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.None Then
                    _Device.DeviceData.Address.ProgramPageNameInf.ProgramPageNameList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update
                End If
            Next

            ' check SubjectSettingList's EditFlag.
            For i As Integer = 0 To _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList.Count - 1
                If _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.None Then
                    _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update
                End If
            Next
            ' check ContentSettingList's EditFlag.
            For i As Integer = 0 To _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList.Count - 1
                If _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.None Then
                    _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update
                End If
            Next
            ' check PrefixSettingList's EditFlag.
            For i As Integer = 0 To _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList.Count - 1
                If _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.None Then
                    _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update
                End If
            Next
            ' check SuffixSettingList's EditFlag.
            For i As Integer = 0 To _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList.Count - 1
                If _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.None Then
                    _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update
                End If
            Next


            ' Each DeviceDataB02 entry is replaced in place by a new blank object flagged Delete.
            ' The list keeps its length, so 3 loaded abbreviated entries become 3 blank Delete
            ' entries at the same indexes.
            For i As Integer = 0 To _Device.DeviceDataB02.Address.AbbrCollection.Count - 1
                _Device.DeviceDataB02.Address.AbbrCollection(i) = New PSA.v4.DataObjectV422.Device.Address.CAbbr
                _Device.DeviceDataB02.Address.AbbrCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Delete
            Next

            ' Group entries in B02 are replaced by blank Delete records in the same way.
            For i As Integer = 0 To _Device.DeviceDataB02.Address.GroupAbbrCollection.Count - 1
                _Device.DeviceDataB02.Address.GroupAbbrCollection(i) = New PSA.v4.DataObjectV422.Device.Address.CGroupAbbr
                _Device.DeviceDataB02.Address.GroupAbbrCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Delete
            Next

            ' Program keys in B02 are replaced by blank Delete records in the same way.
            For i As Integer = 0 To _Device.DeviceDataB02.Address.ProgramKeyCollection.Count - 1
                _Device.DeviceDataB02.Address.ProgramKeyCollection(i) = New PSA.v4.DataObjectV422.Device.Address.CProgramKey
                _Device.DeviceDataB02.Address.ProgramKeyCollection(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Delete
            Next

            ' Program page names in B02 are replaced by blank Delete records in the same way.
            For i As Integer = 0 To _Device.DeviceDataB02.Address.ProgramPageNameInf.ProgramPageNameList.Count - 1
                _Device.DeviceDataB02.Address.ProgramPageNameInf.ProgramPageNameList(i) = New PSA.v4.DataObjectV422.Device.Address.Parameter.CProgramPageName
                _Device.DeviceDataB02.Address.ProgramPageNameInf.ProgramPageNameList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Delete
            Next

            ' remove SubjectSettingList at this timing.
            For i As Integer = 0 To _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList.Count - 1
                _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList(i) = New PSA.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSubjectSetting
                _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Delete
            Next
            ' remove ContentSettingList at this timing.
            For i As Integer = 0 To _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList.Count - 1
                _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList(i) = New PSA.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CContentSetting
                _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Delete
            Next
            ' remove PrefixSettingList at this timing.
            For i As Integer = 0 To _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList.Count - 1
                _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(i) = New PSA.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CPrefixSetting
                _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Delete
            Next
            ' remove SuffixSettingList at this timing.
            For i As Integer = 0 To _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList.Count - 1
                _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(i) = New PSA.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSuffixSetting
                _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(i).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Delete
            Next


            'B01Data Delete
            _Device.DeviceDataB01 = _Device.DeviceDataB02.Copy
        End Sub

        ''' <summary>
        ''' Returns True when the current device cannot take the card type set in the imported file.
        ''' It returns False only when the current device has card or loadable device "ON",
        ''' EnableCardType is present, and the matching Enable flag is True.
        ''' </summary>
        Private Function IsConflictCardAuth(_Device As CDevice, _CurrentDevice As CDevice) As Boolean
            Dim RetBool As Boolean = False

            ' Any exception raised while reading the nested settings is caught and reported as a
            ' conflict, so a partly filled device object never counts as compatible.
            Try

                If _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.CardAuthenticationDevice.ToUpper.Equals("ON") OrElse
                    _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.LoadableDevice.ToUpper.Equals("ON") Then

                    ' Without an EnableCardType object there is no per-type flag to check, so
                    ' every card type counts as a conflict.
                    If _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType Is Nothing Then
                        RetBool = True
                    Else
                        ' Each known card type name maps to one Enable flag on the current device.
                        ' For example, an imported "Mifare" with EnableMifare False returns True.
                        Select Case _Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.CardType
                            Case "FcfCampus"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableFcfCampus Then
                                    RetBool = True
                                End If
                            Case "FcfGeneral"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableFcfGeneral Then
                                    RetBool = True
                                End If
                            Case "Felica"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableFelica Then
                                    RetBool = True
                                End If
                            Case "Hid"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableHid Then
                                    RetBool = True
                                End If
                            Case "LegicPid"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableLegicPid Then
                                    RetBool = True
                                End If
                            Case "Mifare"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableMifare Then
                                    RetBool = True
                                End If
                            Case "MifarePid"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableMifarePid Then
                                    RetBool = True
                                End If
                            Case "Ssfc"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableSsfc Then
                                    RetBool = True
                                End If
                            Case "HidIClass"
                                If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType.EnableHidiClass Then
                                    RetBool = True
                                End If
                            ' A card type name not in this list, including an empty one, is always
                            ' treated as a conflict.
                            Case Else
                                RetBool = True
                        End Select
                    End If
                Else
                    ' Neither a card reader nor a loadable device is "ON" on the current device,
                    ' so an imported card setting cannot be used there.
                    RetBool = True
                End If
            Catch ex As Exception
                RetBool = True
            End Try

            Return RetBool
        End Function

        ''' <summary>
        ''' Returns True unless the current device has biometric authentication "ON" and its
        ''' biometric device type matches the file's type, ignoring case.
        ''' </summary>
        Private Function IsConflictBioAuth(_Device As CDevice, _CurrentDevice As CDevice) As Boolean
            Dim RetBool As Boolean = False

            Try

                If _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.BiometricAuthenticationDevice.ToUpper.Equals("ON") Then

                    ' A current device with biometric "ON" but no device type recorded cannot be
                    ' matched against the file, so this counts as a conflict.
                    If _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.BiometricAuthDeviceType Is Nothing Then
                        RetBool = True
                    Else
                        ' Both types are upper-cased before comparing, so for example "TypeA" and
                        ' "TYPEA" match and return False.
                        If Not _CurrentDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.BiometricAuthDeviceType.ToUpper.Equals(_Device.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.BiometricAuthSetting.BiometricAuthDeviceType.ToUpper) Then
                            RetBool = True
                        End If
                    End If
                Else
                    ' Biometric authentication is off on the current device, so an imported
                    ' biometric setting always conflicts.
                    RetBool = True
                End If
            Catch ex As Exception
                ' As in the card check, any exception while reading the settings is reported as a
                ' conflict rather than being passed to the caller.
                RetBool = True
            End Try

            Return RetBool
        End Function

    End Class

End Namespace

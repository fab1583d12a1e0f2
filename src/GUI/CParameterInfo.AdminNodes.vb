Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.DetailInfo
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace GUI
Partial Public Class CParameterInfo

#Region "Methods Asked by Interface"

#Region "Convert For PC To Plugin"


    ''' <summary>
    ''' Update Admin Node Information
    ''' </summary>
    ''' <param name="enmEditFlag">[Out]Edit Flag</param>
    ''' <param name="objDevice">[In]Device information</param>
    ''' <remarks>Use myAbstractMfpView[] Get DATA
    ''' [SRS No.] 
    ''' [Start Flow]
    ''' For i:= 0 To FunctionValueArray.Length
    ''' [Case of FunctionValueArray(i) = 
    ''' AdminRoot,AdminOnline support,AdminEnergySaveMode,AdminReferenceLicense,AdminScan,AdminBox,AdminFax,AdminFaxMultiLine,
    ''' AdminSecurity,AdminPowerManage,AdminNetwork,AdminDns,AdminLpd,AdminRaw,AdminIpFilter,AdminIpFilterAdmission,
    ''' AdminIpFilterRejection,AdminNetware,AdminIpp,AdminFtp,AdminSnmp,AdminSmb,AdminAppleTalk,AdminBonjour,AdminLdap,
    ''' AdminLdapServer1,AdminLdapServer2,AdminLdapServer3,AdminLdapServer4,AdminLdapServer5,AdminEmail,AdminEmailSmtp,
    ''' AdminEmailPop,AdminTcpSocket]
    '''    Admin.ReviewSubItem()
    ''' [Case of FunctionValueArray(i) = 
    ''' AdminSmartCard,AdminAutoPowerOff,AdminCleanPrint ,AdminIcCardOff,AdminCounterPasswordNotice]
    '''    No Process
    ''' End Case
    ''' Next
    ''' [End Flow]
    ''' </remarks>
    Private Sub UpdateAdminNode( _
                                ByVal enmEditFlag() As CEnumDefine.EEditFlag, _
                                ByVal objDevice As CDevice _
                                )

        ' Walks the function tree entries and writes one edit flag per entry into enmEditFlag at
        ' the same index. FunctionValueArray, myAbstractMfpView and enmEditFlag are read as
        ' parallel arrays, so the other two must hold at least FunctionValueArray.Length items or
        ' the loop throws IndexOutOfRangeException. The array is passed ByVal, but only the
        ' reference is copied, so the flags written here are what the caller reads back. For each
        ' section the open editor page decides first. Without a page the error list decides, and
        ' only when it answers NoModified are the stored settings in DeviceData compared with
        ' DeviceDataB02; that comparison can only raise the flag to Modified.
        Dim intTemp As Integer = 0
        ' An empty FunctionValueArray runs the loop zero times and leaves enmEditFlag as the
        ' caller passed it.
        For intTemp = 0 To FunctionValueArray.Length - 1
            ' Reset first, so an entry whose type has no Case below leaves this pass as Nothing
            ' rather than keeping a value from the caller. The node types listed as No Process in
            ' the remarks fall into this group.
            enmEditFlag(intTemp) = CEnumDefine.EEditFlag.[Nothing]

            ' CType does not check that the stored number is a defined member of the enum. A value
            ' matching no Case below simply ends in Case Else.
            Dim enmFunctinType As CCaldaLioTypes.FunctionTreeNodeType = _
                CType(FunctionValueArray(intTemp), CCaldaLioTypes.FunctionTreeNodeType)

            Select Case enmFunctinType
                ' The admin root has no stored-settings comparison. Its flag comes only from the
                ' open page or from the error list.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminRootType
                    ' With a page open, the page alone sets the flag. The error list and objDevice
                    ' are not read for this entry.
                    If myAbstractMfpView(intTemp) IsNot Nothing Then

                        ' The page at this index must really be an MfpAdminSetting, or CType
                        ' throws InvalidCastException. The same holds for every cast below, each
                        ' tied to the page type of its own node.
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpAdminSetting).ReviewSubItem
                    Else
                        ' The error list is looked up by node type, not by index. Two entries of
                        ' the same type therefore get the same flag from it.
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)

                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminOnLineSupportType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        ' The value ReviewSubItem returns is final. A page that returns NoModified
                        ' gives NoModified even when DeviceData and DeviceDataB02 differ.
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpOnlineSupportSetting).ReviewSubItem()
                    Else
                        ' When the error list returns any flag other than NoModified, that flag is
                        ' final and the stored settings are not compared.
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        ' objDevice is read only inside these comparison branches. A Nothing
                        ' device therefore throws only when some entry reaches a comparison, and
                        ' every object along both settings paths must exist, or the member access
                        ' throws NullReferenceException.
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            ' Only the general contact block of the device detail info is compared
                            ' here. GeneralContact in DeviceData must not be Nothing, since Equals
                            ' is called on it.
                            Dim objGeneralContactB02 As CGeneralContact = objDevice.DeviceData.DeviceAdminSetting.DeviceDetailInfo.DeviceGeneralInfo.GeneralContact
                            ' Despite the B02 suffix, the local holds the DeviceData copy, and
                            ' DeviceDataB02 is read inline on the right. The same split holds for
                            ' every ...B02 local in this method, so swapping the sides would move
                            ' the Nothing requirement to the other copy.
                            If Not objGeneralContactB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.DeviceGeneralInfo.GeneralContact) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            ' Setting the local to Nothing only drops this reference; the settings
                            ' object inside DeviceData is left as it is. The same applies to every
                            ' local cleared below.
                            objGeneralContactB02 = Nothing
                        End If
                    End If


                ' The scan node's page is MfpScannerSetting. Its values are read from
                ' PermanentSetting.Scan in both copies, so Scan, ScanFunction and RealTwainDefault
                ' must all exist on both sides.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminScanType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpScannerSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)

                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then

                            ' Only the five values checked below decide the scan flag; other
                            ' fields of the scan settings are not compared. Each check is a
                            ' separate If, so any one difference sets Modified and no later check
                            ' can set it back.
                            Dim scanB02 As CScan = objDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Scan

                            ' PanelLockTimeOut on the DeviceData side must not be Nothing, or the
                            ' instance Equals call throws NullReferenceException. If only the
                            ' DeviceDataB02 value is Nothing, String.Equals returns False and the
                            ' scan section counts as Modified.
                            Dim timeOutB02 As String = scanB02.ScanFunction.RealTwainDefault.PanelLockTimeOut
                            If Not timeOutB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.ScanFunction.RealTwainDefault.PanelLockTimeOut) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            timeOutB02 = Nothing

                            ' For example, if the timeouts match but CompressMono differs, this If
                            ' sets Modified, and the remaining checks leave it there even when
                            ' they all match.
                            If Not scanB02.CompressMono.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.CompressMono) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            If Not scanB02.CompressJpeg.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.CompressJpeg) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            If Not scanB02.CompactPdfQuality.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.CompactPdfQuality) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If

                            ' ScanToUsb is compared only through IsEnable, so both copies need a
                            ' ScanToUsb object.
                            If Not scanB02.ScanToUsb.IsEnable.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.ScanToUsb.IsEnable) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If

                            scanB02 = Nothing
                        End If
                    End If

                ' The box node's page is MfpBoxSetting. Its comparison reads
                ' PermanentSetting.Box.UsbList. The ScanToUsb compared here is a member of
                ' UsbList, a different path from the Scan.ScanToUsb read by the scan node.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminBoxSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpBoxSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)

                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            ' Only these three USB values are compared. No other part of the box
                            ' settings affects this flag when no page is open.
                            Dim usbB02 As CUsbList = objDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Box.UsbList
                            ' The three Ifs stand alone, so a single difference is enough. If only
                            ' UsbPrint differs, the box node is still marked Modified.
                            If Not usbB02.ScanToUsb.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Box.UsbList.ScanToUsb) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            If Not usbB02.UsbPrint.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Box.UsbList.UsbPrint) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            If Not usbB02.UsbToBox.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Box.UsbList.UsbToBox) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            usbB02 = Nothing
                        End If
                    End If

                ' Unlike the security, power and network roots, the fax root gets a real flag from
                ' its page, the error list and the stored fax settings.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminFaxRootType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpFaxSetting).ReviewSubItem
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            ' Only the fax ID, sender, information and circuit parameter parts are
                            ' compared, and of the fax ID only its ID value. The ElseIf chain
                            ' stops at the first difference. Every branch sets the same flag, so
                            ' the result matches checking all four.
                            Dim faxB02 As CPermanentFax = objDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Fax
                            ' The fax ID is reached through .ID in both copies, so FaxID itself
                            ' must exist on both sides. FaxSender, Information and
                            ' CircuitParameter on the DeviceData side must not be Nothing when
                            ' their turn in the chain comes.
                            If Not faxB02.FaxID.ID.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Fax.FaxID.ID) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            ElseIf Not faxB02.FaxSender.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Fax.FaxSender) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            ElseIf Not faxB02.Information.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Fax.Information) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            ElseIf Not faxB02.CircuitParameter.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Fax.CircuitParameter) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If

                            faxB02 = Nothing
                        End If
                    End If


                ' The multi-line settings sit under PermanentSetting.Fax, the same parent as the
                ' fax root's values. The two nodes compare different members and are flagged
                ' separately, so a change in MultiLinesSetting does not mark the fax root.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminFaxMultiLineType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Fax.MfpMultiLineSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then

                            ' The multi-line settings are compared as one object, so the outcome
                            ' rests on how CMultiLinesSetting defines Equals. The same goes for
                            ' every whole-object comparison below. The DeviceData side of each
                            ' comparison must not be Nothing.
                            Dim multilinesB02 As CMultiLinesSetting = objDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Fax.MultiLinesSetting
                            If Not multilinesB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Fax.MultiLinesSetting) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            multilinesB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminSecurityRootType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then

                        ' The security root page's ReviewSubItem runs only when that page is open,
                        ' and its result is not used. This root node is always reported as
                        ' NoModified, whatever the page or the stored settings hold.
                        CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpSecurityInfo).ReviewSubItem()
                    End If
                    enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminPowerManageRootType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then

                        ' Same rule as the security root. The call runs only for an open page, and
                        ' the flag is always NoModified.
                        CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpPawerManageInfo).ReviewSubItem()
                    End If
                    enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified

                ' The sleep node's page is MfpSleepSetting, in the PowerManage group. The power
                ' root above always reports NoModified, so the power change shows on this child
                ' node.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminSleepSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then

                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.PowerManage.MfpSleepSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            ' The sleep node compares the whole power settings object, not only
                            ' its sleep values. A change anywhere in the power settings marks this
                            ' node as Modified.
                            Dim powerB02 As CPower = objDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Power
                            If Not powerB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Power) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            powerB02 = Nothing
                        End If
                    End If

                ' The weekly timer and operating day nodes each compare only their own object,
                ' WeeklyTimer or WorkingDaySetting. Both also sit inside the Power comparison of
                ' the sleep node only if CPower holds them, which this method does not show.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminWeeklySettingType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.PowerManage.MfpWeeklyTimerSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)

                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim weekB02 As CWeeklyTimer = objDevice.DeviceData.DeviceAdminSetting.PermanentSetting.WeeklyTimer
                            If Not weekB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.WeeklyTimer) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            weekB02 = Nothing
                        End If
                    End If

                ' The operating day node pairs the MfpRunSetting page type with the stored
                ' WorkingDaySetting. A page of any other type stored at this index throws at the
                ' cast.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminOperatingDaySettingType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.PowerManage.MfpRunSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then

                            Dim workingdayB02 As CWorkingDaySetting = objDevice.DeviceData.DeviceAdminSetting.PermanentSetting.WorkingDaySetting
                            If Not workingdayB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.WorkingDaySetting) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            workingdayB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminNetworkRootType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then

                        ' Same rule as the other root nodes. The network root is always reported
                        ' as NoModified.
                        CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpNetworkInfo).ReviewSubItem()
                    End If
                    enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified

                ' DNS reads NetworkSetting.TcpipGeneral.Dns, so TcpipGeneral must exist in both
                ' copies. The IPsec node further down reads the same TcpipGeneral parent.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminDnsType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then

                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpDnsSetting).ReviewSubItem()

                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim dnsB02 As CDns = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.TcpipGeneral.Dns
                            If Not dnsB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.TcpipGeneral.Dns) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            dnsB02 = Nothing
                        End If
                    End If

                ' The raw port node compares NetworkSetting.RawPort as one object. The flag only
                ' tells whether the stored copies differ, not whether the values are valid;
                ' validity reaches this method only through the error list.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminRawType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpRawSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim rawB02 As CRawPort = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.RawPort
                            If Not rawB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.RawPort) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            rawB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterRootType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        ' Same rule as the other root nodes. The IP filter root always reports
                        ' NoModified, while admission and rejection set their own flags below.
                        CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpIPFilteringInfo).ReviewSubItem()
                    End If
                    enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified

                ' Admission and rejection read IPFiltering.Admission and IPFiltering.Rejection, so
                ' IPFiltering must exist in both copies. A change in one list marks only its own
                ' node.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterAdmissionType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then

                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.IPFiltering.MfpAdmissionSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim admissionB02 As CAdmission = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.IPFiltering.Admission
                            If Not admissionB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.IPFiltering.Admission) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            admissionB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterRejectionType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then

                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.IPFiltering.MfpRejectionSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then

                            Dim rejectionB02 As CRejection = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.IPFiltering.Rejection
                            If Not rejectionB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.IPFiltering.Rejection) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            rejectionB02 = Nothing
                        End If
                    End If


                ' The NetWare node pairs the MfpNetwereSetting page with NetworkSetting.NetWare,
                ' compared as one object.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminNetWareType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpNetwereSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then

                            Dim netwareB02 As CNetWare = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.NetWare
                            If Not netwareB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.NetWare) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            netwareB02 = Nothing
                        End If
                    End If

                    ' myModifiedNetware follows the final flag of this entry. Only Modified gives
                    ' True, so NoModified or any flag from the error list gives False. It is set
                    ' only on a pass that meets a NetWare entry; if FunctionValueArray holds none,
                    ' the field keeps its earlier value.
                    If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified Then
                        ' When FunctionValueArray holds more than one NetWare entry, each pass
                        ' overwrites the field, so the last entry's flag decides it.
                        myModifiedNetware = True
                    Else
                        myModifiedNetware = False
                    End If

                ' The IPP node compares NetworkSetting.Ipp as one object. With no IPP page open
                ' and no error recorded, equal copies give NoModified.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminIppType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpIppSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim ippB02 As CIpp = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ipp
                            If Not ippB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ipp) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            ippB02 = Nothing
                        End If
                    End If


                ' The FTP node compares NetworkSetting.FtpClient as one object, through the
                ' MfpFtpSetting page type.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminFtpType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpFtpSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim ftpB02 As CFtpClient = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.FtpClient
                            If Not ftpB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.FtpClient) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            ftpB02 = Nothing
                        End If
                    End If

                ' The SNMP node compares NetworkSetting.Snmp as one object.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminSnmpType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpSnmpSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim snmpB02 As CSnmp = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Snmp
                            If Not snmpB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Snmp) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            snmpB02 = Nothing
                        End If
                    End If

                ' The SMB node's page is MfpSmbSetting, but the stored object compared is
                ' NetworkSetting.WindowsNetwork. The node type and the settings member carry
                ' different names.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminSmbType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpSmbSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim windowNetworkB02 As CWindowsNetwork = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.WindowsNetwork
                            If Not windowNetworkB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WindowsNetwork) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            windowNetworkB02 = Nothing
                        End If
                    End If

                ' The AppleTalk node compares NetworkSetting.AppleTalk as one object, and its
                ' final flag also drives myModifiedAppleTalk below.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminAppleTalkType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpAppleTalkSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim appleB02 As CAppleTalk = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.AppleTalk
                            If Not appleB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.AppleTalk) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            appleB02 = Nothing
                        End If
                    End If

                    ' Same rule as myModifiedNetware. Only a final Modified sets
                    ' myModifiedAppleTalk to True, and the field is untouched when no AppleTalk
                    ' entry is present.
                    If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified Then
                        ' As with NetWare, a second AppleTalk entry in FunctionValueArray
                        ' overwrites the field, so the last entry decides it.
                        myModifiedAppleTalk = True
                    Else
                        myModifiedAppleTalk = False
                    End If


                ' The Bonjour node compares NetworkSetting.Bonjour as one object.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminBonjourType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpBonjourSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim bonjourB02 As CBonjour = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Bonjour
                            If Not bonjourB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Bonjour) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            bonjourB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminLdapType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpLdapSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            ' Only the default server choice and the enable flag are compared. The
                            ' individual servers are covered by the LdapServer1 to LdapServer5
                            ' nodes.
                            Dim ldapB02 As CLdap = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ldap
                            ' Either difference sets the same flag, so the ElseIf order does not
                            ' change the result. The DeviceData side's DefaultServer and IsEnable
                            ' are the values Equals is called on.
                            If Not ldapB02.DefaultServer.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ldap.DefaultServer) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            ElseIf Not ldapB02.IsEnable.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ldap.IsEnable) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            ldapB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer1Type
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        ' Server nodes 1 to 5 all cast to the same MfpServerSetting page type.
                        ' Which server a page edits comes from the page instance stored at this
                        ' index, not from the type.
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.LDAP.MfpServerSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim serverB02 As CLdap = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ldap
                            ' Server N is compared at ServerList index N - 1; for example, server
                            ' 3 uses index 2. Both DeviceData and DeviceDataB02 must therefore
                            ' hold at least five server entries for the server 5 node to run
                            ' without an index error.
                            If Not serverB02.ServerList(0).Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ldap.ServerList(0)) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            serverB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer2Type
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.LDAP.MfpServerSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim serverB02 As CLdap = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ldap
                            ' Server 2 reads index 1. A change in this entry marks only the server
                            ' 2 node, not the LDAP node or the other server nodes.
                            If Not serverB02.ServerList(1).Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ldap.ServerList(1)) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            serverB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer3Type
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.LDAP.MfpServerSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim serverB02 As CLdap = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ldap
                            ' Server 3 reads index 2. The LDAP node above does not look at
                            ' ServerList, so it can stay NoModified while this node is Modified.
                            If Not serverB02.ServerList(2).Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ldap.ServerList(2)) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            serverB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer4Type
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.LDAP.MfpServerSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)

                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim serverB02 As CLdap = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ldap
                            ' Server 4 reads index 3. It is compared as one object, so the result
                            ' rests on the Equals of the server entry type.
                            If Not serverB02.ServerList(3).Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ldap.ServerList(3)) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            serverB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer5Type
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.LDAP.MfpServerSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)

                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim serverB02 As CLdap = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ldap
                            ' Server 5 reads the highest index used, 4, which is why both server
                            ' lists need five entries.
                            If Not serverB02.ServerList(4).Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ldap.ServerList(4)) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            serverB02 = Nothing
                        End If
                    End If

                ' The e-mail SMTP node compares NetworkSetting.MailSend. The
                ' AdminEmailSmtpSettingType node further down is a separate node, with the
                ' MfpMailReseiveSmtpSetting page and no comparison.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminEMailSmtpType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpEmailSmtpSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim mailSendB02 As CMailSend = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.MailSend

                            If Not mailSendB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.MailSend) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            mailSendB02 = Nothing
                        End If
                    End If

                ' The e-mail POP node compares NetworkSetting.MailReceive as one object.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminEMailPopType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpEmailPopSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim mailReceiveB02 As CMailReceive = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.MailReceive

                            If Not mailReceiveB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.MailReceive) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            mailReceiveB02 = Nothing
                        End If
                    End If

                ' The TCP socket node compares NetworkSetting.TcpSocket as one object.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminTcpSocketType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpTcpSocketSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim tcpSocketB02 As CTcpSocket = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.TcpSocket
                            If Not tcpSocketB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.TcpSocket) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            tcpSocketB02 = Nothing
                        End If
                    End If

                ' The time compensation node compares NetworkSetting.Ntp. The local is named
                ' networkB02, but it holds only the Ntp object.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminTimeCompensationType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then

                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpTimeCompensationSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)

                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim networkB02 As CNtp = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ntp
                            If Not networkB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ntp) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            networkB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminReferenceGroupSettingType
                    If Not (myAbstractMfpView(intTemp) Is Nothing) Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.MfpReferGroupSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then

                            ' The reference group node compares the group list held under the
                            ' reference licence settings. Whether a change in order or count
                            ' counts as Modified depends on the list's Equals.
                            Dim referGroupB02 As CReferLicenceGroupList = objDevice.DeviceData.DeviceAdminSetting.PermanentSetting.ReferLicenceSetting.ReferLicenceGroupList
                            If Not referGroupB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.ReferLicenceSetting.ReferLicenceGroupList) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            referGroupB02 = Nothing
                        End If
                    End If


                ' The S/MIME node compares NetworkSetting.Smime as one object, through the
                ' MfpSmimeSetting page.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminSmimeSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then

                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpSmimeSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim smimeB02 As CSmimeSetting = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Smime
                            If Not smimeB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Smime) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            smimeB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminIpV6AddressSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpIpV6AddressInfo).ReviewSubItem()
                    End If
                    ' The flag always ends as NoModified for this node. The value ReviewSubItem
                    ' returns on the line above is replaced here, whether or not a page is open.
                    enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified


                ' This node has no stored-settings comparison. Without an open page, the flag from
                ' the error list is final, including NoModified.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminEmailSmtpSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpMailReseiveSmtpSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                    End If

                ' The IPsec node compares TcpipGeneral.Ipsec. It shares the TcpipGeneral parent
                ' with DNS, but a change in one marks only its own node.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminIpSecSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpIpSecSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim ipsecB02 As CIpsec = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.TcpipGeneral.Ipsec
                            If Not ipsecB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.TcpipGeneral.Ipsec) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            ipsecB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminWebDavServerSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpWebDavServerSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then

                            ' The WebDAV server node compares the object under Http, while the
                            ' WebDAV node below compares NetworkSetting.WebDav. The two nodes read
                            ' different objects.
                            Dim webdavserverB02 As CWebDavServerSetting = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Http.WebDavServerSetting
                            If Not webdavserverB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Http.WebDavServerSetting) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            webdavserverB02 = Nothing
                        End If
                    End If

                ' The WebDAV node compares NetworkSetting.WebDav, a direct member of
                ' NetworkSetting, not the object under Http.
                Case CCaldaLioTypes.FunctionTreeNodeType.AdminWebDavSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpWebDavSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            Dim webdavB02 As CWebDavSetting = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.WebDav
                            If Not webdavB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebDav) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            webdavB02 = Nothing
                        End If
                    End If


                Case CCaldaLioTypes.FunctionTreeNodeType.AdminWebServiceSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpWebServiceSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            ' The web service, print service and scan service nodes each compare a
                            ' different member of NetworkSetting.WebService. A difference in one
                            ' member marks only its own node.
                            Dim webserB02 As CWebService = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.WebService.WebService
                            If Not webserB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebService.WebService) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            webserB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminPrintServiceSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpPrintServiceSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)
                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then

                            ' The print service node reads WebService.PrintService, so the
                            ' WebService container must exist in both copies.
                            Dim printserB02 As CPrintService = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.WebService.PrintService
                            If Not printserB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebService.PrintService) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            printserB02 = Nothing
                        End If
                    End If

                Case CCaldaLioTypes.FunctionTreeNodeType.AdminScanServiceSettingType
                    If myAbstractMfpView(intTemp) IsNot Nothing Then
                        enmEditFlag(intTemp) = CType(myAbstractMfpView(intTemp), MdiChild.AdminSetting.Network.MfpScanServiceSetting).ReviewSubItem()
                    Else
                        enmEditFlag(intTemp) = myAdminErrorList.GetEditFlag(enmFunctinType)

                        If enmEditFlag(intTemp) = CEnumDefine.EEditFlag.NoModified Then
                            ' The scan service node reads WebService.ScanService. This is a
                            ' network service object, separate from the PermanentSetting.Scan
                            ' values compared by the scan node.
                            Dim scanserB02 As CScanService = objDevice.DeviceData.DeviceAdminSetting.NetworkSetting.WebService.ScanService
                            If Not scanserB02.Equals(objDevice.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebService.ScanService) Then
                                enmEditFlag(intTemp) = CEnumDefine.EEditFlag.Modified
                            End If
                            scanserB02 = Nothing
                        End If
                    End If

                ' Node types without a Case here keep the Nothing flag set at the top of the loop.
                Case Else
                    ' If Function not Match, Go Default -> Next
            End Select

        Next intTemp
    End Sub

#End Region

#End Region

End Class
End Namespace

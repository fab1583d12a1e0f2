' Tracks, per editable field, whether a value being edited agrees with the stored records and
' whether edits should be written back into them. CTextBox shows the pattern in its simplest form:
' Compare is called with one edit value and one record value at a time, and it latches Equals to
' False on the first mismatch, blanking the edit value. Move copies the edit value into a record
' only when CheckState is Checked. CLimitSetting and CReferSetting group field objects (CLimitBox,
' CCheckBox, CComboBox), pass Compare and Move on to each of them, and combine their Equals flags.
' CTrackEditState and CUserEditState only bundle freshly created field objects and add no
' behaviour of their own.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

Namespace GUI.Setting.Authentication.Parameter
    ''' <summary>
    ''' State for one text field: a check state that decides whether Move writes, and an Equals
    ''' latch that Compare clears on the first mismatch.
    ''' </summary>
    Public Class CTextBox

#Region "プロパティ"
        ''' <summary>
        ''' Starts Unchecked, so Move does nothing until a caller sets CheckState to Checked.
        ''' </summary>
        Private myCheckState As CheckState = CheckState.Unchecked
        Public Property CheckState() As CheckState
            Set(ByVal value As CheckState)
                myCheckState = value
            End Set
            Get
                Return myCheckState
            End Get
        End Property

        ''' <summary>
        ''' Starts True and changes only through Compare or the setter. Once it is False, Compare
        ''' stops comparing, so a new comparison round needs the setter to put it back to True.
        ''' </summary>
        Private myEquals As Boolean = True
        Public Property Equals() As Boolean
            Set(ByVal value As Boolean)
                myEquals = value
            End Set
            Get
                Return myEquals
            End Get
        End Property

        ''' <summary>
        ''' Mirrors Equals: the field counts as enabled only while every value compared so far has
        ''' matched.
        ''' </summary>
        Public ReadOnly Property Enabled() As Boolean
            Get
                Return myEquals
            End Get
        End Property

#End Region

#Region "関数"
        ''' <summary>
        ''' Meant to be called once per record with the same strEdit each time. Example: records
        ''' "A", "A", "B" against strEdit "A" leave it as "A" for two calls. The third call clears
        ''' strEdit to "" and sets Equals to False. Every later call returns at once, so strEdit
        ''' stays empty even if a later record equals the original value.
        ''' </summary>
        Public Sub Compare(ByRef strEdit As String, ByVal strList As String)
            ' After a mismatch, later records are ignored, so the blanked edit value is kept.
            If myEquals = False Then Exit Sub
            If strList <> strEdit Then
                ' The caller sees the blank because strEdit is ByRef; the empty text marks that
                ' the records disagree.
                strEdit = ""
                myEquals = False
                Exit Sub
            End If
        End Sub

        ''' <summary>
        ''' Only the Checked state writes; any other CheckState leaves strList unchanged. strList is
        ''' ByRef, so the assignment reaches the caller's variable, and for a property argument
        ''' Visual Basic copies the value back through the setter.
        ''' </summary>
        Public Sub Move(ByRef strEdit As String, ByRef strList As String)
            If myCheckState <> CheckState.Checked Then Exit Sub

            strList = strEdit
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Groups the total, colour and monochrome print limits with the counter-clear check box, so
    ''' that Compare and Move act on all four together.
    ''' </summary>
    Public Class CLimitSetting
        Public Sub New()

        End Sub

#Region "プロパティ"
        Private myTotalLimit As New CLimitBox
        Private myColorLimit As New CLimitBox
        Private myBwLimit As New CLimitBox
        Private myClearCounterCheck As New CCheckBox

        ''' <summary>
        ''' Both flags start False, so Move changes nothing until the caller turns on the relevant
        ''' flag. One flag gates the three limits and the other gates the counter check, each on its
        ''' own.
        ''' </summary>
        Private myExecuteLimitSetting As Boolean = False
        Private myExecuteCounterSetting As Boolean = False

        ''' <summary>
        ''' Uses non-short-circuit And, so every member's Equals is read even after one is False.
        ''' </summary>
        Public ReadOnly Property Equals() As Boolean
            Get
                'すべて等しい場合。
                Return (myTotalLimit.Equals And myColorLimit.Equals And myBwLimit.Equals And myClearCounterCheck.Equals)
            End Get
        End Property

        Public Property TotalLimit() As CLimitBox
            Set(ByVal value As CLimitBox)
                myTotalLimit = value
            End Set
            Get
                Return myTotalLimit
            End Get
        End Property

        Public Property ColorLimit() As CLimitBox
            Set(ByVal value As CLimitBox)
                myColorLimit = value
            End Set
            Get
                Return myColorLimit
            End Get
        End Property

        Public Property BwLimit() As CLimitBox
            Set(ByVal value As CLimitBox)
                myBwLimit = value
            End Set
            Get
                Return myBwLimit
            End Get
        End Property

        Public Property ClearCounterCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myClearCounterCheck = value
            End Set
            Get
                Return myClearCounterCheck
            End Get
        End Property

        Public Property ExecuteLimitSetting() As Boolean
            Set(ByVal value As Boolean)
                myExecuteLimitSetting = value
            End Set
            Get
                Return myExecuteLimitSetting
            End Get
        End Property

        Public Property ExecuteCounterSetting() As Boolean
            Set(ByVal value As Boolean)
                myExecuteCounterSetting = value
            End Set
            Get
                Return myExecuteCounterSetting
            End Get
        End Property

#End Region

#Region "関数"
        ''' <summary>
        ''' Hands each limit's on/off flag and value from the edited and the listed record to the
        ''' matching CLimitBox, and the counter flags to the check box. How each box records a
        ''' mismatch is decided inside CLimitBox and CCheckBox.
        ''' </summary>
        Public Sub Compare(ByRef objEdit As CTrackSetting, ByVal objList As CTrackSetting, ByRef blnEdit As Boolean, ByVal blnList As Boolean)
            With myTotalLimit
                .Compare(objEdit.TotalPrint.IsLimitOn, objEdit.TotalPrint.Limit, objList.TotalPrint.IsLimitOn, objList.TotalPrint.Limit)
            End With
            With myColorLimit
                .Compare(objEdit.ColorPrint.IsLimitOn, objEdit.ColorPrint.Limit, objList.ColorPrint.IsLimitOn, objList.ColorPrint.Limit)
            End With
            With myBwLimit
                .Compare(objEdit.BwPrint.IsLimitOn, objEdit.BwPrint.Limit, objList.BwPrint.IsLimitOn, objList.BwPrint.Limit)
            End With
            myClearCounterCheck.Compare(blnEdit, blnList)
        End Sub

        ''' <summary>
        ''' Same steps as the CTrackSetting overload, reading the same TotalPrint, ColorPrint and
        ''' BwPrint members from CAuthUserSetting; changing one overload means changing the other to
        ''' match.
        ''' </summary>
        Public Sub Compare(ByRef objEdit As CAuthUserSetting, ByVal objList As CAuthUserSetting, ByRef blnEdit As Boolean, ByVal blnList As Boolean)
            With myTotalLimit
                .Compare(objEdit.TotalPrint.IsLimitOn, objEdit.TotalPrint.Limit, objList.TotalPrint.IsLimitOn, objList.TotalPrint.Limit)
            End With
            With myColorLimit
                .Compare(objEdit.ColorPrint.IsLimitOn, objEdit.ColorPrint.Limit, objList.ColorPrint.IsLimitOn, objList.ColorPrint.Limit)
            End With
            With myBwLimit
                .Compare(objEdit.BwPrint.IsLimitOn, objEdit.BwPrint.Limit, objList.BwPrint.IsLimitOn, objList.BwPrint.Limit)
            End With
            myClearCounterCheck.Compare(blnEdit, blnList)
        End Sub

        ''' <summary>
        ''' Runs the limit moves and the counter move under separate flags, so a caller can apply
        ''' one group without the other. objList is ByVal, which copies only the reference, so that
        ''' does not stop the box Move calls from changing objList's members.
        ''' </summary>
        Public Sub Move(ByRef objEdit As CTrackSetting, ByVal objList As CTrackSetting, ByRef blnEdit As Boolean, ByRef blnList As Boolean)
            If myExecuteLimitSetting = True Then
                With myTotalLimit
                    .Move(objEdit.TotalPrint.IsLimitOn, objEdit.TotalPrint.Limit, objList.TotalPrint.IsLimitOn, objList.TotalPrint.Limit)
                End With
                With myColorLimit
                    .Move(objEdit.ColorPrint.IsLimitOn, objEdit.ColorPrint.Limit, objList.ColorPrint.IsLimitOn, objList.ColorPrint.Limit)
                End With
                With myBwLimit
                    .Move(objEdit.BwPrint.IsLimitOn, objEdit.BwPrint.Limit, objList.BwPrint.IsLimitOn, objList.BwPrint.Limit)
                End With
            End If
            If myExecuteCounterSetting = True Then
                ' blnList is ByRef here, unlike in Compare, so whatever the check box assigns to
                ' it reaches the caller.
                myClearCounterCheck.Move(blnEdit, blnList)
            End If
        End Sub

        ''' <summary>
        ''' Mirror of the CTrackSetting Move for CAuthUserSetting, gated by the same two flags.
        ''' </summary>
        Public Sub Move(ByRef objEdit As CAuthUserSetting, ByVal objList As CAuthUserSetting, ByRef blnEdit As Boolean, ByRef blnList As Boolean)
            If myExecuteLimitSetting = True Then
                With myTotalLimit
                    .Move(objEdit.TotalPrint.IsLimitOn, objEdit.TotalPrint.Limit, objList.TotalPrint.IsLimitOn, objList.TotalPrint.Limit)
                End With
                With myColorLimit
                    .Move(objEdit.ColorPrint.IsLimitOn, objEdit.ColorPrint.Limit, objList.ColorPrint.IsLimitOn, objList.ColorPrint.Limit)
                End With
                With myBwLimit
                    .Move(objEdit.BwPrint.IsLimitOn, objEdit.BwPrint.Limit, objList.BwPrint.IsLimitOn, objList.BwPrint.Limit)
                End With
            End If
            If myExecuteCounterSetting = True Then
                myClearCounterCheck.Move(blnEdit, blnList)
            End If
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' Edit state for refer settings: a level combo, two enable check boxes and a fixed set of
    ''' group check boxes, compared and moved as one unit.
    ''' </summary>
    Public Class CReferSetting

        Public Sub New()
            ' ReDim with upper bound 19 gives 20 elements, indices 0 to 19. Compare and Move rely
            ' on this size to decide whether a record's group list can be matched slot by slot.
            ReDim myReferGroupCheck(19)
            ' オブジェクトを明示的にインスタンス化する
            myReferLevelCombo = New CComboBox
            ' Each slot gets its own CCheckBox, so the group checks share no state and none of
            ' them starts as Nothing.
            For intIdx As Integer = 0 To UBound(myReferGroupCheck)
                myReferGroupCheck(intIdx) = New CCheckBox
            Next
            myReferLevelEnabledCheck = New CCheckBox
            myReferGroupEnabledCheck = New CCheckBox
        End Sub

        ''' <summary>
        ''' Returns False at the first unequal member. It checks the combo and the two enable boxes
        ''' before the 20 group boxes, and returns True only when all of them pass.
        ''' </summary>
        Public ReadOnly Property Equals() As Boolean
            Get
                If myReferLevelCombo.Equals = False Then Return False
                If myReferLevelEnabledCheck.Equals = False Then Return False
                If myReferGroupEnabledCheck.Equals = False Then Return False

                For intIdx As Integer = 0 To UBound(myReferGroupCheck)
                    If myReferGroupCheck(intIdx).Equals = False Then Return False
                Next
                Return True
            End Get
        End Property

        Private myReferLevelCombo As CComboBox
        Public Property ReferLevelCombo() As CComboBox
            Set(ByVal value As CComboBox)
                myReferLevelCombo = value
            End Set
            Get
                Return myReferLevelCombo
            End Get
        End Property

        Private myReferGroupCheck() As CCheckBox
        ''' <summary>
        ''' Default property, so an instance can be indexed directly; for example, obj(3) is the
        ''' fourth group box. An index outside 0 to 19 throws IndexOutOfRangeException.
        ''' </summary>
        Default Public Property ReferGroupCheck(ByVal intIndex As Integer) As CCheckBox
            Set(ByVal value As CCheckBox)
                myReferGroupCheck(intIndex) = value
            End Set
            Get
                Return myReferGroupCheck(intIndex)
            End Get
        End Property

        Private myReferLevelEnabledCheck As CCheckBox
        Public Property ReferLevelEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myReferLevelEnabledCheck = value
            End Set
            Get
                Return myReferLevelEnabledCheck
            End Get
        End Property

        Private myReferGroupEnabledCheck As CCheckBox
        Public Property ReferGroupEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myReferGroupEnabledCheck = value
            End Set
            Get
                Return myReferGroupEnabledCheck
            End Get
        End Property

        ''' <summary>
        ''' Compares the two enable flags and the level first; the group boxes come last and depend
        ''' on the list sizes.
        ''' </summary>
        Public Sub Compare(ByRef objEdit As CUserReferLicence, ByVal objList As CUserReferLicence)
            With myReferLevelEnabledCheck
                .Compare(objEdit.ReferLevelSetting.IsEnableReferLevel, objList.ReferLevelSetting.IsEnableReferLevel)
            End With
            With myReferGroupEnabledCheck
                .Compare(objEdit.ReferGroupSetting.IsEnableReferGroup, objList.ReferGroupSetting.IsEnableReferGroup)
            End With

            With myReferLevelCombo
                .Compare(objEdit.ReferLevelSetting.ReferLevel, objList.ReferLevelSetting.ReferLevel)
            End With

            ' Group entries are compared only when both records hold exactly 20 groups (Count - 1
            ' = 19). Otherwise every group box is skipped and keeps its earlier state. Example: a
            ' record with 16 groups gives 15, which is not 19, so no group is touched. And does
            ' not short-circuit, so both Counts are always read.
            If objEdit.ReferGroupSetting.ReferGroupList.Count - 1 = UBound(myReferGroupCheck) And objList.ReferGroupSetting.ReferGroupList.Count - 1 = UBound(myReferGroupCheck) Then
                For intIdx As Integer = 0 To UBound(myReferGroupCheck)
                    With myReferGroupCheck(intIdx)
                        .Compare(objEdit.ReferGroupSetting.ReferGroupList(intIdx).IsEnable, objList.ReferGroupSetting.ReferGroupList(intIdx).IsEnable)
                    End With
                Next
            End If
        End Sub

        ''' <summary>
        ''' Unlike CLimitSetting.Move, there is no execute flag here; whether each member writes is
        ''' left to that member's own Move.
        ''' </summary>
        Public Sub Move(ByRef objEdit As CUserReferLicence, ByVal objList As CUserReferLicence)
            With myReferLevelEnabledCheck
                .Move(objEdit.ReferLevelSetting.IsEnableReferLevel, objList.ReferLevelSetting.IsEnableReferLevel)
            End With
            With myReferGroupEnabledCheck
                .Move(objEdit.ReferGroupSetting.IsEnableReferGroup, objList.ReferGroupSetting.IsEnableReferGroup)
            End With

            With myReferLevelCombo
                .Move(objEdit.ReferLevelSetting.ReferLevel, objList.ReferLevelSetting.ReferLevel)
            End With

            ' Same 20-entry guard as Compare, so a record with any other group count has none of
            ' its group flags written.
            If objEdit.ReferGroupSetting.ReferGroupList.Count - 1 = UBound(myReferGroupCheck) And objList.ReferGroupSetting.ReferGroupList.Count - 1 = UBound(myReferGroupCheck) Then
                For intIdx As Integer = 0 To UBound(myReferGroupCheck)
                    With myReferGroupCheck(intIdx)
                        .Move(objEdit.ReferGroupSetting.ReferGroupList(intIdx).IsEnable, objList.ReferGroupSetting.ReferGroupList(intIdx).IsEnable)
                    End With
                Next
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Bundles the field states for a track record. Each member is created up front, so callers can
    ''' use the properties without a Nothing check, though the setters can replace them.
    ''' </summary>
    Public Class CTrackEditState

#Region "プロパティ"
        Private myPasswordText As New CTextBox
        Private myTrackInfoText As New CTextBox
        Private myColorEnabledCheck As New CCheckBox
        Private myBwEnabledCheck As New CCheckBox
        Private myColorSendEnabledCheck As New CCheckBox
        ''' <summary>
        ''' Its own CLimitSetting, so the execute flags and Equals results here are separate from
        ''' any other state object's.
        ''' </summary>
        Private myLimitSetting As New CLimitSetting
        Private myBoxLimitSetting As New CBoxLimitSetting
        ''' <summary>
        ''' Exposed through AccountStopSetting rather than under a name matching the field.
        ''' </summary>
        Private myAccountStop As New CCheckBox

        Public Property PasswordText() As CTextBox
            Set(ByVal value As CTextBox)
                myPasswordText = value
            End Set
            Get
                Return myPasswordText
            End Get
        End Property

        Public Property TrackInfoText() As CTextBox
            Set(ByVal value As CTextBox)
                myTrackInfoText = value
            End Set
            Get
                Return myTrackInfoText
            End Get
        End Property

        Public Property ColorEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myColorEnabledCheck = value
            End Set
            Get
                Return myColorEnabledCheck
            End Get
        End Property

        Public Property BwEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myBwEnabledCheck = value
            End Set
            Get
                Return myBwEnabledCheck
            End Get
        End Property

        Public Property ColorSendEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myColorSendEnabledCheck = value
            End Set
            Get
                Return myColorSendEnabledCheck
            End Get
        End Property

        Public Property LimitSetting() As CLimitSetting
            Set(ByVal value As CLimitSetting)
                myLimitSetting = value
            End Set
            Get
                Return myLimitSetting
            End Get
        End Property

        Public Property BoxLimitSetting() As CBoxLimitSetting
            Set(ByVal value As CBoxLimitSetting)
                myBoxLimitSetting = value
            End Set
            Get
                Return myBoxLimitSetting
            End Get
        End Property

        Public Property AccountStopSetting() As CCheckBox
            Set(ByVal value As CCheckBox)
                myAccountStop = value
            End Set
            Get
                Return myAccountStop
            End Get
        End Property

#End Region
    End Class

    ''' <summary>
    ''' User-record counterpart of CTrackEditState. It adds a track combo, a mail-address text
    ''' state, per-function enable boxes and the refer settings, all created up front the same way.
    ''' </summary>
    Public Class CUserEditState

#Region "プロパティ"
        Private myPasswordText As New CTextBox
        Private myMailAddressText As New CTextBox
        Private myTrackCombo As New CComboBox
        Private myColorEnabledCheck As New CCheckBox
        Private myBwEnabledCheck As New CCheckBox
        Private myCopyEnabledCheck As New CCheckBox
        Private myScanEnabledCheck As New CCheckBox
        Private myFaxEnabledCheck As New CCheckBox
        Private myBoxEnabledCheck As New CCheckBox
        Private myPrintEnabledCheck As New CCheckBox
        Private myPrintSendEnabledCheck As New CCheckBox
        Private myColorSendEnabledCheck As New CCheckBox
        Private myScanToUSBEnabledCheck As New CCheckBox
        Private myEnableMobilePrint As New CCheckBox
        Private myEnableWebBrowser As New CCheckBox
        Private myEnableAuthDevice As New CCheckBox
        Private myEnableUsbRead As New CCheckBox
        Private myAddressManualInputEnabled As New CComboBox
        Private myLimitSetting As New CLimitSetting
        Private myBoxLimitSetting As New CBoxLimitSetting
        ''' <summary>
        ''' A new CReferSetting builds its 20 group boxes in its constructor, so this field is ready
        ''' for Compare and Move straight away.
        ''' </summary>
        Private myReferSetting As New CReferSetting
        ''' <summary>
        ''' Exposed through AccountStopSetting, matching the name used in CTrackEditState.
        ''' </summary>
        Private myAccountStop As New CCheckBox
        Public Property PasswordText() As CTextBox
            Set(ByVal value As CTextBox)
                myPasswordText = value
            End Set
            Get
                Return myPasswordText
            End Get
        End Property

        Public Property MailAddressText() As CTextBox
            Set(ByVal value As CTextBox)
                myMailAddressText = value
            End Set
            Get
                Return myMailAddressText
            End Get
        End Property

        Public Property TrackCombo() As CComboBox
            Set(ByVal value As CComboBox)
                myTrackCombo = value
            End Set
            Get
                Return myTrackCombo
            End Get
        End Property

        Public Property ColorEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myColorEnabledCheck = value
            End Set
            Get
                Return myColorEnabledCheck
            End Get
        End Property

        Public Property BwEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myBwEnabledCheck = value
            End Set
            Get
                Return myBwEnabledCheck
            End Get
        End Property

        Public Property CopyEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myCopyEnabledCheck = value
            End Set
            Get
                Return myCopyEnabledCheck
            End Get
        End Property

        Public Property ScanEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myScanEnabledCheck = value
            End Set
            Get
                Return myScanEnabledCheck
            End Get
        End Property

        Public Property FaxEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myFaxEnabledCheck = value
            End Set
            Get
                Return myFaxEnabledCheck
            End Get
        End Property

        Public Property BoxEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myBoxEnabledCheck = value
            End Set
            Get
                Return myBoxEnabledCheck
            End Get
        End Property

        Public Property PrintEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myPrintEnabledCheck = value
            End Set
            Get
                Return myPrintEnabledCheck
            End Get
        End Property

        Public Property PrintSendEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myPrintSendEnabledCheck = value
            End Set
            Get
                Return myPrintSendEnabledCheck
            End Get
        End Property

        Public Property ColorSendEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myColorSendEnabledCheck = value
            End Set
            Get
                Return myColorSendEnabledCheck
            End Get
        End Property

        Public Property ScanToUSBEnabledCheck() As CCheckBox
            Set(ByVal value As CCheckBox)
                myScanToUSBEnabledCheck = value
            End Set
            Get
                Return myScanToUSBEnabledCheck
            End Get
        End Property

        Public Property EnableMobilePrint() As CCheckBox
            Set(ByVal value As CCheckBox)
                myEnableMobilePrint = value
            End Set
            Get
                Return myEnableMobilePrint
            End Get
        End Property

        Public Property EnableWebBrowser() As CCheckBox
            Set(ByVal value As CCheckBox)
                myEnableWebBrowser = value
            End Set
            Get
                Return myEnableWebBrowser
            End Get
        End Property

        Public Property EnableAuthDevice() As CCheckBox
            Set(ByVal value As CCheckBox)
                myEnableAuthDevice = value
            End Set
            Get
                Return myEnableAuthDevice
            End Get
        End Property

        Public Property EnableUsbRead() As CCheckBox
            Set(ByVal value As CCheckBox)
                myEnableUsbRead = value
            End Set
            Get
                Return myEnableUsbRead
            End Get
        End Property

        Public Property AddressManualInputEnabled() As CComboBox
            Set(ByVal value As CComboBox)
                myAddressManualInputEnabled = value
            End Set
            Get
                Return myAddressManualInputEnabled
            End Get
        End Property

        Public Property LimitSetting() As CLimitSetting
            Set(ByVal value As CLimitSetting)
                myLimitSetting = value
            End Set
            Get
                Return myLimitSetting
            End Get
        End Property

        Public Property BoxLimitSetting() As CBoxLimitSetting
            Set(ByVal value As CBoxLimitSetting)
                myBoxLimitSetting = value
            End Set
            Get
                Return myBoxLimitSetting
            End Get
        End Property

        Public Property ReferSetting() As CReferSetting
            Set(ByVal value As CReferSetting)
                myReferSetting = value
            End Set
            Get
                Return myReferSetting
            End Get
        End Property

        Public Property AccountStopSetting() As CCheckBox
            Set(ByVal value As CCheckBox)
                myAccountStop = value
            End Set
            Get
                Return myAccountStop
            End Get
        End Property


#End Region


    End Class

End Namespace

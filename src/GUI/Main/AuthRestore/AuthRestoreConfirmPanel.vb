' Shows a confirmation page that lists what a backup will restore before the restore starts. When
' the control loads, setListView reads the device data from the shared AuthRestoreSetting and
' fills a two-column list. The list can hold a user-count row, a track-count row and a card-type
' row, each shown or left out according to the backup's simple authentication mode. DoUserSetting
' and DoTrackSetting turn that mode into the yes/no choice for each count row. The wizard
' properties enable Back, Cancel and Next, and Next has the process-start caption.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main.AuthRestore
Public Class AuthRestoreConfirmPanel
    Inherits System.Windows.Forms.UserControl
    Implements IWizardPanel
    ''' <summary>
    ''' This must be set before the control loads, because setListView reads Device from it without
    ''' a check.
    ''' </summary>
    Private m_AuthRestoreSetting As AuthRestoreSetting
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        initControl()
    End Sub

    ''' <summary>
    ''' The list is built from whatever setting is assigned when Load fires. Assigning a new setting
    ''' afterwards does not rebuild it, because the setter does not call setListView.
    ''' </summary>
    Private Sub AuthRestoreConfirmPanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        setListView()
    End Sub

    Public Property AuthRestoreSetting() As AuthRestoreSetting
        Get
            Return m_AuthRestoreSetting
        End Get
        Set(ByVal value As AuthRestoreSetting)
            m_AuthRestoreSetting = value
        End Set
    End Property

    Public ReadOnly Property CaptionCancel() As String Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.CaptionCancel
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property CaptionNext() As String Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.CaptionNext
        Get
            Return CResource.GetResource("btnProcessStart_AcsD", "", "")
        End Get
    End Property

    Public ReadOnly Property EnableBack() As Boolean Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.EnableBack
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property EnableCancel() As Boolean Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.EnableCancel
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property EnableNext() As Boolean Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.EnableNext
        Get
            Return True
        End Get
    End Property

    '------------------------------------------------------------------------
    'Name :initControl
    'Abstract : 画面の初期化処理を行う
    '------------------------------------------------------------------------
    Private Sub initControl()
        Call CFormUtility.SetControlStyle(Me, ToolTip1)
    End Sub

    Public Event OnNextEvent As IWizardPanel.OnNextEventEventHandler Implements IWizardPanel.OnNextEvent

    '------------------------------------------------------------------------
    'Name :setListView
    'Abstract : バックアップデータ（ユーザー数・トラック数・ICカード種類）を一覧に表示する
    '------------------------------------------------------------------------
    Private Sub setListView()
        ' The four counters are passed to DataCount for both users and tracks, but only the entry
        ' count is put in the list.
        Dim intMaxCount, intEntryCount, intEmptyCount, intErrorCount As Integer

        ' Columns and items are cleared first so that calling this again rebuilds the list instead
        ' of adding to it. The column widths are 300 and 240.
        lstRestoreData.Columns.Clear()
        lstRestoreData.Items.Clear()
        lstRestoreData.Columns.Add(CResource.GetResource("ColumnName_Item", "", ""), 300)
        lstRestoreData.Columns.Add(CResource.GetResource("ColumnName_Value", "", ""), 240)

        With m_AuthRestoreSetting.Device.DeviceDataB02
            ' Example by mode: NetworkUserCode lists both counts; MainUnitCertification lists only
            ' users; LocalUser or NetworkUser lists only tracks; None or MachinaryCode lists
            ' neither.
            If DoUserSetting(.Authentication.AuthSetting) Then
                Utility.CUser.DataCount(.Authentication, intMaxCount, intEntryCount, intEmptyCount, intErrorCount)
                lstRestoreData.Items.Add(CResource.GetResource("GUI.Main.AuthRestore.UserCount", "", "")).SubItems.Add(CStr(intEntryCount))
            End If
            If DoTrackSetting(.Authentication.AuthSetting) Then
                ' The same counter variables are reused here, so the track row shows the values
                ' written by this call, not by the user call.
                Utility.CTrack.DataCount(.Authentication, intMaxCount, intEntryCount, intEmptyCount, intErrorCount)
                lstRestoreData.Items.Add(CResource.GetResource("GUI.Main.AuthRestore.TrackCount", "", "")).SubItems.Add(CStr(intEntryCount))
            End If
            ' The card type is listed only when the backup authenticates at all and has a card
            ' type with a name.
            Dim sCardType As String = GetResourceCardTypeName(.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.CardType)
            ' A card type other than Felica, Mifare or Hid maps to an empty name, so no card row
            ' is added even when authentication is on.
            If Not IsAuthSettingNone(.Authentication.AuthSetting) AndAlso sCardType <> "" Then
                lstRestoreData.Items.Add(CResource.GetResource("DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.User.FEdit.tbFuncLimit.tabICAuth.lblICType", "", "")).SubItems.Add(sCardType)
            End If
        End With
    End Sub

#Region "デバイス情報データをユーザー認証設定クラスに依存するギミック"
    ''' <summary>
    ''' Returns True only for MainUnitCertification and NetworkUserCode; any mode not listed falls
    ''' to the Else branch and returns False.
    ''' </summary>
    Public Function DoUserSetting(ByVal objAuthSetting As CAuthSetting) As Boolean

        Select Case objAuthSetting.SimpleAuthenticateMode
            Case CAuthSetting.EAuthModeSimple.None
                Return False

            Case CAuthSetting.EAuthModeSimple.LocalUser
                Return False

            Case CAuthSetting.EAuthModeSimple.NetworkUser
                Return False

            Case CAuthSetting.EAuthModeSimple.MainUnitCertification
                Return True

            Case CAuthSetting.EAuthModeSimple.NetworkUserCode
                Return True

            Case CAuthSetting.EAuthModeSimple.MachinaryCode
                Return False

            Case Else
                Return False

        End Select
    End Function
#End Region

#Region "デバイス情報データをユーザー認証設定クラスに依存するギミック"
    ''' <summary>
    ''' Returns True only for LocalUser, NetworkUser and NetworkUserCode. NetworkUserCode is the one
    ''' mode for which both DoUserSetting and this function return True.
    ''' </summary>
    Public Function DoTrackSetting(ByVal objAuthSetting As CAuthSetting) As Boolean

        Select Case objAuthSetting.SimpleAuthenticateMode
            Case CAuthSetting.EAuthModeSimple.None
                Return False

            Case CAuthSetting.EAuthModeSimple.LocalUser
                Return True

            Case CAuthSetting.EAuthModeSimple.NetworkUser
                Return True

            Case CAuthSetting.EAuthModeSimple.MainUnitCertification
                Return False

            Case CAuthSetting.EAuthModeSimple.NetworkUserCode
                Return True

            Case CAuthSetting.EAuthModeSimple.MachinaryCode
                Return False

            Case Else
                Return False

        End Select
    End Function
#End Region

    ' 認証が無し（ユーザー認証なし・ユーザーコード認証なし）かどうかを返す
    Private Function IsAuthSettingNone(ByVal objAuthSetting As CAuthSetting) As Boolean
        ' The check compares the enum names as text rather than the values: a mode whose name is
        ' None returns True, and every other mode returns False.
        If objAuthSetting.SimpleAuthenticateMode.ToString.Equals(CAuthSetting.EAuthModeSimple.None.ToString) Then
            Return True
        End If

        Return False
    End Function

    ' ICカード種類に対するリソース名称を返す
    Private Function GetResourceCardTypeName(ByVal sCardType As String) As String
        ' A card type that matches no Case keeps this initial empty value, and setListView reads
        ' that as "do not list".
        Dim sResource As String = String.Empty

        Select Case sCardType
            Case "Felica"
                sResource = CResource.GetResource("DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.User.FEdit.tbFuncLimit.tabICAuth.lblICTypeResult1", "", "")
            Case "Mifare"
                sResource = CResource.GetResource("DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.User.FEdit.tbFuncLimit.tabICAuth.lblICTypeResult2", "", "")
            Case "Hid"
                sResource = CResource.GetResource("DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.User.FEdit.tbFuncLimit.tabICAuth.lblICTypeResult3", "", "")
        End Select
        Return sResource
    End Function
End Class
End Namespace

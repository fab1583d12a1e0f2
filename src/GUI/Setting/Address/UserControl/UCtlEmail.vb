' Edits one e-mail destination together with an optional S/MIME certificate. InitControl prepares
' the address box, the error message box and whether the S/MIME group is usable. ObjectToGUI loads
' the address, a copy of the certificate setting, the address number and the device date. The load
' and delete buttons change only the private copy, and dispSMimeStatus then updates the status
' label, the delete button and the address lock. GUIToObject writes the address and a fresh copy
' back, and reports whether a certificate is held. InitControl and ObjectToGUI must both run
' before the load button is used, since it needs the message box, date and address number they
' set.
Option Strict On
Option Explicit On 
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Address.Parameter.Abbr
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent

Namespace GUI.Setting.Address.UserControl
Public Class UCtlEmail

    '=========================================================================
    '   変数定義
    '=========================================================================
    'add-start 2009/09/16 #2945
    Private mySmimeSetting As New DataObjectV422.Device.Address.Parameter.CSMimeSetting
    Private myOldSmimeSetting As New DataObjectV422.Device.Address.Parameter.CSMimeSetting

    Private myBlnPrg As Boolean = False
    Private myAdrNo As String = ""
    Private myMessageBox As CMessageBox 'add

    ''' <summary>
    ''' Device date used as the expiry cutoff when a certificate file is loaded.
    ''' </summary>
    Private myDevDate As String

    Private CanChangeSMIME As Boolean = False


    '-----------------------------------------------------------
    '       コンストラクタ
    '-----------------------------------------------------------
    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        myInit()

        ' The load button is wired here rather than with Handles, so this is its only click
        ' subscription.
        AddHandler btnSMimeLoad_AcsD.Click, AddressOf btnSMimeLoad_Click

    End Sub


    '-----------------------------------------------------------
    '     初期化処理
    '-----------------------------------------------------------
    Private Sub myInit()

    End Sub

    '-----------------------------------------------------------
    '  ユーザコントロールに値をセットする
    '-----------------------------------------------------------
    Public Sub ObjectToGUI(ByVal objEmailMode As DataObjectV422.Device.Address.Parameter.CEmailMode, _
                        ByVal objSMime As Boolean, ByVal blnProgram As Boolean, _
                        ByVal objSMimeSetting As DataObjectV422.Device.Address.Parameter.CSMimeSetting, _
                        ByVal adrNo As String, ByVal objOldSMimeSetting As DataObjectV422.Device.Address.Parameter.CSMimeSetting, ByVal devDate As String)

        With objEmailMode
            txtAddress.Text = .ToInfo
        End With

        'add-start 2009/09/21 #2962
        If objSMime = True Then
            ' dispSMimeStatus, called at the end, sets Enabled again from whether certificate data
            ' is present, so the final lock follows the certificate.
            txtAddress.Enabled = False
            CanChangeSMIME = False
        Else
            txtAddress.Enabled = True
            CanChangeSMIME = True
        End If
        'add-end 2009/09/21 #2962

        'add-start 2009/09/16 #2945
        mySmimeSetting = objSMimeSetting.Copy 'add 2010/06/23 R2 change
        myBlnPrg = blnProgram 'add
        ' Stamped onto AddressNo when a certificate is loaded.
        myAdrNo = adrNo 'add
        myOldSmimeSetting = objOldSMimeSetting 'add
        myDevDate = devDate

        'S/MIME状態表示
        dispSMimeStatus() 'add
        'add-end

    End Sub

    '-----------------------------------------------------------
    '  ユーザコントロールの値を取得する
    '-----------------------------------------------------------
    Public Sub GUIToObject(ByRef objEmailMode As DataObjectV422.Device.Address.Parameter.CEmailMode, _
            ByRef objSMimeSetting As DataObjectV422.Device.Address.Parameter.CSMimeSetting, _
            ByRef smimeExit As Boolean)

        With objEmailMode
            .ToInfo = txtAddress.Text
        End With

        'add-start R2 形式変換していない
        objSMimeSetting = mySmimeSetting.Copy
        'add-end

        'add-start 2009/09/16 #2945
        '取得したS/MIMEの有無確認
        If IsNothing(mySmimeSetting.CertData) = True OrElse mySmimeSetting.CertData.Length() = 0 Then
            ' Nothing and a zero-length array both count as no certificate, the same test
            ' dispSMimeStatus uses.
            smimeExit = False
        Else
            smimeExit = True
        End If
    End Sub

    '-----------------------------------------------------------
    ' ユーザコントロールの初期化
    '-----------------------------------------------------------
    Public Sub InitControl(ByVal objDefine As CEmailMode, _
                            ByRef objLabelNecessary As System.Windows.Forms.Label, ByRef objToolTip As System.Windows.Forms.ToolTip, _
                            ByVal msgTitle As String, ByVal IsInstalledHdd As Boolean) 'add 第三引数追加 #3158 2011.02.01
        With txtAddress
            .InitControl(objDefine.ToInfo, PsaInputText.ControlType.TextBox, Me.lblAddress_Acs, objLabelNecessary, objToolTip)
        End With

        ' Created here because the load handler reports rejected files through it.
        myMessageBox = New CMessageBox(msgTitle) 'add

        'ドキュメントベース対応 start
        grpSMime.Enabled = IsInstalledHdd
        'ドキュメントベース対応 end
    End Sub

    'add-start 2009/09/16 #2945
    Private Sub btnSMimeDelete_AcsD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMimeDelete_AcsD.Click
        'S/MIME証明書削除
        mySmimeSetting.CertData = Nothing

        'S/MIME状態表示
        dispSMimeStatus()

    End Sub

    '-----------------------------------------------------------
    '  S/MIME証明書の登録状態を表示する(登録中はアドレスを証明書のものに固定する)
    '-----------------------------------------------------------
    Private Sub dispSMimeStatus()
        ' Registered only when certificate bytes exist and are non-empty.
        Dim blnExist As Boolean = mySmimeSetting.CertData IsNot Nothing AndAlso mySmimeSetting.CertData.Length > 0

        If blnExist Then
            lblSMimeStates.Text = CResource.GetResource("EditMode_Registered", "", "")
        Else
            lblSMimeStates.Text = CResource.GetResource("EditMode_Unregistered", "", "")
        End If
        btnSMimeDelete_AcsD.Enabled = blnExist
        ' While a certificate is registered the address stays fixed to the one taken from it, and
        ' deleting the certificate unlocks it.
        txtAddress.Enabled = Not blnExist
    End Sub

    '-----------------------------------------------------------
    '  S/MIME証明書をファイルから登録する
    '  (有効期限が装置の日時より前のもの、メールアドレスのないものは登録しない)
    '-----------------------------------------------------------
    Private Sub btnSMimeLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objCert As System.Security.Cryptography.X509Certificates.X509Certificate
        Dim strMailAddress As String

        Using dlgOpen As New OpenFileDialog
            dlgOpen.Filter = "*.cer;*.crt;*.der|*.cer;*.crt;*.der|*.*|*.*"
            ' A cancelled dialog leaves the setting and the address untouched.
            If dlgOpen.ShowDialog(Me) <> DialogResult.OK Then
                Return
            End If
            Try
                ' An unreadable or non-certificate file throws here and is caught below as a
                ' rejection.
                objCert = New System.Security.Cryptography.X509Certificates.X509Certificate(dlgOpen.FileName)
                strMailAddress = GetMailAddressFromCertName(objCert.Subject)
                ' Reject when the subject has no E= entry, or when the expiry is earlier than the
                ' device date. A certificate expiring on the device date itself is still accepted.
                If strMailAddress = "" OrElse CDate(objCert.GetExpirationDateString) < CDate(myDevDate) Then
                    objCert = Nothing
                End If
            Catch ex As Exception
                ' Any exception, including a device date or expiry string that CDate cannot parse,
                ' becomes a rejection.
                objCert = Nothing
                strMailAddress = ""
            End Try
        End Using

        ' Every rejection path ends here with one shared error message.
        If objCert Is Nothing Then
            myMessageBox.ShowErrorMsg("Error_SMime_File", "")
            Return
        End If

        txtAddress.Text = strMailAddress
        ' Stores the raw encoded certificate bytes, which makes dispSMimeStatus show it as
        ' registered.
        mySmimeSetting.CertData = objCert.GetRawCertData()
        mySmimeSetting.AddressNo = myAdrNo

        'S/MIME状態表示
        dispSMimeStatus()
    End Sub

    Private Sub UCtlEmail_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Drops the message box reference when the control is disposed.
        myMessageBox = Nothing
    End Sub

    '-------------------------------------------------------------------------------
    '   証明書からメールアドレス抽出
    '   
    '   a.parameter List
    '     cert : In  証明書
    '   b.return
    '     メールアドレス
    '-------------------------------------------------------------------------------
    Private Function GetMailAddressFromCertName(ByVal cert As String) As String

        Dim cert0() As String
        Dim cert1() As String

        '   変数定義
        Dim items As New System.Collections.Hashtable


        Try

            '   証明書情報を個別に分解する
            cert0 = cert.Split(New Char() {","c})

            ' Walks the subject's comma-separated parts. For example, "CN=n, E=m" gives "CN=n" and
            ' " E=m".
            For Each certItem As String In cert0

                cert1 = certItem.Split(New Char() {"="c})
                ' Parts with no "=" or with more than one are skipped, so a value that itself
                ' contains "=" is never returned.
                If cert1.Length = 2 Then                                                 '   2の場合のみ処理
                    ' The key is trimmed and compared case-insensitively, so " e" matches. The
                    ' first matching value is returned as is, so " E=m" yields "m".
                    If "E".Equals(cert1(0).Trim().ToUpper()) Then                        '    E の場合
                        'メールアドレス取得
                        Return cert1(1)
                    End If
                End If

            Next

            ' An empty string tells the caller that no address was found, and the load is
            ' rejected.
            Return ""

        Catch ex As Exception
            ' A failure while parsing is also reported as no address.
            Return ""
        Finally
        End Try

    End Function
    'add-end


End Class
End Namespace

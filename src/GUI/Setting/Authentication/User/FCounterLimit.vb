Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace GUI.Setting.Authentication.User

    ''' <summary>
    ''' ユーザーのカウンター上限の一括設定画面。画面と処理は部門のものと同じで、上限値の定義がユーザーのもの。
    ''' </summary>
    Public Class FCounterLimit
        Inherits Track.FCounterLimit

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDeviceInfo">装置情報</param>
        ''' <param name="objResult">対象と選択数・上限ありの数(結果の設定値を返す)</param>
        Public Sub New(ByVal objParameterInfo As CParameterInfo, ByVal objDeviceInfo As CDevice, ByVal objResult As CResultCounterLimitSetting)
            ' All three arguments go to Track.FCounterLimit unchanged; the only change this class
            ' makes is to SetLimitControls.
            MyBase.New(objParameterInfo, objDeviceInfo, objResult)
        End Sub

        ''' <summary>
        ''' 入力欄とユーザーの上限値の定義(最大値・桁数)を結果に設定する
        ''' </summary>
        Protected Overrides Sub SetLimitControls()
            ' Hands over the total, color and black-and-white rows, each as a combo box, check box
            ' and max-length label. It passes them with the user setting definition that FEdit
            ' also uses for its limit maxima.
            myResult.SetControls(cmbLimitTotal, chkLimitTotal_Acs, lblLimitTotalMaxLength, _
                                 cmbLimitColor, chkLimitColor_Acs, lblLimitColorMaxLength, _
                                 cmbLimitBw, chkLimitBw_Acs, lblLimitBwMaxLength, Define.Validater.DefAuth_AuthUserSetting)
        End Sub

    End Class

End Namespace

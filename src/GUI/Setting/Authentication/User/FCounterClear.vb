Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace GUI.Setting.Authentication.User

    ''' <summary>
    ''' カウンタークリアの対象(選択したユーザー・全ユーザー)を選ぶ画面。画面と処理は部門のものと同じ。
    ''' </summary>
    Public Class FCounterClear
        Inherits Track.FCounterClear

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDeviceInfo">装置情報</param>
        ''' <param name="objResult">対象と選択数(結果の対象を返す)</param>
        Public Sub New(ByVal objParameterInfo As CParameterInfo, ByVal objDeviceInfo As CDevice, ByVal objResult As CResultCounterLimitSetting)
            ' All three arguments go to Track.FCounterClear unchanged, and this class adds no
            ' member. The layout, the choice of target and what is written to objResult therefore
            ' all come from the department form.
            MyBase.New(objParameterInfo, objDeviceInfo, objResult)
        End Sub

    End Class

End Namespace

Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace GUI.MdiChild.AdminSetting.Common.ErrorList

    ''' <summary>
    ''' 管理者設定の入力エラー一覧
    ''' </summary>
    ''' <remarks>
    ''' 入力チェックでエラーになった管理者設定の機能ツリー種別を保持する。
    ''' 画面が開かれていない機能の編集状態はCParameterInfoがここから取得する。
    ''' </remarks>
    Public Class CErrorItemCollection
        Inherits List(Of CCaldaLioTypes.FunctionTreeNodeType)

        ''' <summary>
        ''' 機能の編集状態を取得する
        ''' </summary>
        ''' <param name="enmFunctionType">機能ツリー種別</param>
        ''' <returns>エラーがあればError、なければNoModified</returns>
        Public Function GetEditFlag(ByVal enmFunctionType As CCaldaLioTypes.FunctionTreeNodeType) As CEnumDefine.EEditFlag
            If Me.Contains(enmFunctionType) Then
                Return CEnumDefine.EEditFlag.Error
            End If
            Return CEnumDefine.EEditFlag.NoModified
        End Function

    End Class

End Namespace

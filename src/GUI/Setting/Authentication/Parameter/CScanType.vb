' Holds the merged state of an edit that spans several entries. Compare folds an edit value and a
' list value into a check state and an Equals flag. Move copies edit values into list data unless
' that state marks them as mixed. CCheckBox handles an on/off value, CComboBox a text value, and
' CLimitBox an on/off flag with its limit text; CBoxLimitSetting applies a CLimitBox to the
' BoxNumberLimit of a track or user setting. Move decides from the state that Compare leaves
' behind, and no Compare call ever clears a mismatch it has recorded.
Namespace GUI.Setting.Authentication.Parameter
    Public Class CBoxLimitSetting

        Private myBoxLimit As CLimitBox = New CLimitBox
        ''' <summary>
        ''' Move does nothing unless this is set to True from outside.
        ''' </summary>
        Private myExecuteBoxLimitSetting As Boolean = False

        ''' <summary>
        ''' 値はすべて一致するか
        ''' </summary>
        Public ReadOnly Property [Equals]() As Boolean
            Get
                ' True only when neither the check part nor the text part of the box limit found a
                ' mismatch.
                Return myBoxLimit.[Equals]
            End Get
        End Property

        ''' <summary>
        ''' BOX番号設定制限
        ''' </summary>
        Public Property BoxLimit() As CLimitBox
            Get
                Return myBoxLimit
            End Get
            Set(ByVal value As CLimitBox)
                myBoxLimit = value
            End Set
        End Property

        ''' <summary>
        ''' BOX番号設定制限を実行するか
        ''' </summary>
        Public Property ExecuteBoxLimitSetting() As Boolean
            Get
                Return myExecuteBoxLimitSetting
            End Get
            Set(ByVal value As Boolean)
                myExecuteBoxLimitSetting = value
            End Set
        End Property

        ''' <summary>
        ''' 比較する
        ''' </summary>
        Public Sub Compare(ByRef objEdit As DataObjectV422.Device.UserAuth.Parameter.CTrackSetting, ByVal objList As DataObjectV422.Device.UserAuth.Parameter.CTrackSetting)

            ' The edit side's flag and limit are passed ByRef, so Compare can overwrite the edit
            ' limit text with "0" on a mismatch.
            Me.myBoxLimit.Compare(objEdit.BoxNumberLimit.IsLimitOn, objEdit.BoxNumberLimit.Limit, objList.BoxNumberLimit.IsLimitOn, objList.BoxNumberLimit.Limit)

        End Sub
        Public Sub Compare(ByRef objEdit As DataObjectV422.Device.UserAuth.Parameter.CAuthUserSetting, ByVal objList As DataObjectV422.Device.UserAuth.Parameter.CAuthUserSetting)

            Me.myBoxLimit.Compare(objEdit.BoxNumberLimit.IsLimitOn, objEdit.BoxNumberLimit.Limit, objList.BoxNumberLimit.IsLimitOn, objList.BoxNumberLimit.Limit)

        End Sub

        ''' <summary>
        ''' データを移し変える
        ''' </summary>
        Public Sub Move(ByRef objEdit As DataObjectV422.Device.UserAuth.Parameter.CTrackSetting, ByVal objList As DataObjectV422.Device.UserAuth.Parameter.CTrackSetting)

            '実行の場合、データを移し替える
            If Me.myExecuteBoxLimitSetting Then

                ' objList is ByVal, but its BoxNumberLimit members are passed ByRef, so the list
                ' object's own flag and limit receive the edit values unless the state is
                ' Indeterminate.
                Me.myBoxLimit.Move(objEdit.BoxNumberLimit.IsLimitOn, objEdit.BoxNumberLimit.Limit, objList.BoxNumberLimit.IsLimitOn, objList.BoxNumberLimit.Limit)

            End If

        End Sub
        Public Sub Move(ByRef objEdit As DataObjectV422.Device.UserAuth.Parameter.CAuthUserSetting, ByVal objList As DataObjectV422.Device.UserAuth.Parameter.CAuthUserSetting)

            '実行の場合、データを移し替える
            If Me.myExecuteBoxLimitSetting Then

                Me.myBoxLimit.Move(objEdit.BoxNumberLimit.IsLimitOn, objEdit.BoxNumberLimit.Limit, objList.BoxNumberLimit.IsLimitOn, objList.BoxNumberLimit.Limit)

            End If

        End Sub

    End Class


    Public Class CCheckBox

        ''' <summary>
        ''' Starts Unchecked, which is the only state in which Compare records a mismatch.
        ''' </summary>
        Private myCheckState As System.Windows.Forms.CheckState = System.Windows.Forms.CheckState.Unchecked
        Private myEquals As Boolean = True

        ''' <summary>
        '''  値はすべて一致するか
        ''' </summary>
        Public Property [Equals]() As Boolean
            Get
                Return myEquals
            End Get
            Set(ByVal value As Boolean)
                myEquals = value
            End Set
        End Property

        ''' <summary>
        ''' チェック状態
        ''' </summary>
        Public Property CheckState() As System.Windows.Forms.CheckState
            Get
                Return Me.myCheckState
            End Get
            Set(ByVal value As System.Windows.Forms.CheckState)
                Me.myCheckState = value
            End Set
        End Property

        ''' <summary>
        ''' 比較する
        ''' </summary>
        ''' <param name="blnEdit">設定データ</param>
        ''' <param name="blnList">リストデータ</param>
        Public Sub Compare(ByRef blnEdit As Boolean, ByVal blnList As Boolean)

            'データが一致していない時
            If Me.myCheckState = System.Windows.Forms.CheckState.Unchecked AndAlso blnList <> blnEdit Then
                ' Example: a list value of True against an edit value of False turns the state
                ' Indeterminate; the edit value itself is left as it is.
                Me.myCheckState = System.Windows.Forms.CheckState.Indeterminate
                Me.myEquals = False
            End If

        End Sub

        ''' <summary>
        ''' データを移し変える
        ''' </summary>
        ''' <param name="blnEdit">設定データ</param>
        ''' <param name="blnList">設定されたデータを保持するデータ</param>
        Public Sub Move(ByRef blnEdit As Boolean, ByRef blnList As Boolean)

            'データを移し変える
            If Me.myCheckState <> System.Windows.Forms.CheckState.Indeterminate Then
                ' Unchecked and Checked both copy. Only the mixed, Indeterminate state keeps the
                ' list value.
                blnList = blnEdit
            End If

        End Sub

    End Class


    Public Class CComboBox

        Private myCheckState As System.Windows.Forms.CheckState = System.Windows.Forms.CheckState.Unchecked
        Private myEquals As Boolean = True

        ''' <summary>
        ''' チェック状態
        ''' </summary>
        Public Property CheckState() As System.Windows.Forms.CheckState
            Get
                Return Me.myCheckState
            End Get
            Set(ByVal value As System.Windows.Forms.CheckState)
                Me.myCheckState = value
            End Set
        End Property

        ''' <summary>
        ''' 値はすべて一致するか
        ''' </summary>
        Public Property [Equals]() As Boolean
            Get
                Return Me.myEquals
            End Get
            Set(ByVal value As Boolean)
                Me.myEquals = value
            End Set
        End Property

        ''' <summary>
        ''' 比較する
        ''' </summary>
        Public Sub Compare(ByRef strEdit As String, ByRef strList As String)

            ' Only the first mismatch clears the edit text to empty. Equals then stays False, so
            ' later calls change nothing.
            If Me.myEquals AndAlso strList <> strEdit Then
                strEdit = ""
                Me.myEquals = False
            End If

        End Sub

        ''' <summary>
        ''' データを移し変える
        ''' </summary>
        Public Sub Move(ByRef strEdit As String, ByRef strList As String)

            'データを移し変える
            If Me.myCheckState = System.Windows.Forms.CheckState.Checked Then
                ' Unlike CCheckBox, text is copied only when Checked, so both Unchecked and
                ' Indeterminate keep the list text.
                strList = strEdit
            End If

        End Sub

    End Class


    Public Class CLimitBox

        Private myCheckBox As CCheckBox = New CCheckBox
        Private myTextBox As CTextBox = New CTextBox

        ''' <summary>
        ''' 値はすべて一致するか
        ''' </summary>
        Public ReadOnly Property [Equals]() As Boolean
            Get
                Return (Me.myCheckBox.[Equals] And Me.myTextBox.[Equals])
            End Get
        End Property

        ''' <summary>
        ''' チェック状態
        ''' </summary>
        Public Property CheckState() As System.Windows.Forms.CheckState
            Get
                Return Me.myCheckBox.CheckState
            End Get
            Set(ByVal value As System.Windows.Forms.CheckState)
                Me.myCheckBox.CheckState = value
            End Set
        End Property

        ''' <summary>
        ''' 比較する
        ''' </summary>
        Public Sub Compare(ByRef blnEdit As Boolean, ByRef strEdit As String, ByRef blnList As Boolean, ByRef strList As String)

            With Me.myCheckBox

                ' Comparison runs only while the check part is Unchecked. After it turns
                ' Indeterminate, later calls change nothing.
                If .CheckState = System.Windows.Forms.CheckState.Unchecked Then

                    If blnList <> blnEdit Then
                        .CheckState = System.Windows.Forms.CheckState.Indeterminate
                        ' A differing on/off flag marks the whole limit as mixed and sets the edit
                        ' text to "0".
                        strEdit = "0"
                        .[Equals] = False
                    ElseIf Me.myTextBox.[Equals] AndAlso strList <> strEdit Then
                        ' With matching flags, the first differing limit text sets the edit text
                        ' to "0". It marks only the text part unequal and leaves the check state
                        ' Unchecked.
                        strEdit = "0"
                        Me.myTextBox.[Equals] = False
                    End If

                End If

            End With

        End Sub

        ''' <summary>
        ''' データを移し変える
        ''' </summary>
        Public Sub Move(ByRef blnEdit As Boolean, ByRef strEdit As String, ByRef blnList As Boolean, ByRef strList As String)

            With Me.myCheckBox

                '不定でない場合にはデータを移し替える
                If .CheckState <> System.Windows.Forms.CheckState.Indeterminate Then
                    ' The flag and the text are copied together whenever the check part is not
                    ' Indeterminate, even if only the text part was found unequal.
                    blnList = blnEdit
                    strList = strEdit
                End If

            End With

        End Sub

    End Class

End Namespace

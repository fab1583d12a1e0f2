Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter

Namespace GUI.UserComponent

    ''' <summary>
    ''' 文字入力コントロール(入力欄と補足文字)
    ''' </summary>
    Public Class PsaInputText
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' 入力の種類
        ''' </summary>
        Public Enum ControlType
            ''' <summary>
            ''' TextBox and ComboBox have no case in the key filter, so both accept any character.
            ''' </summary>
            TextBox = 0
            NUMBER
            ALPHABET_NUMBER
            ComboBox
        End Enum

        ''' <summary>
        ''' WithEvents lets the KeyPress and TextChanged handlers below attach through Handles.
        ''' </summary>
        Private WithEvents txtInput As New System.Windows.Forms.TextBox
        Private lblSupplement As New System.Windows.Forms.Label
        Private myControlType As ControlType = ControlType.TextBox

        Public Sub New()
            MyBase.New()
            ' These names become parts of resource keys when CFormUtility.setChildStyle walks this
            ' control's children.
            txtInput.Name = "txtInput"
            lblSupplement.Name = "lblSupplement"
            txtInput.Dock = DockStyle.Fill
            lblSupplement.Dock = DockStyle.Right
            lblSupplement.AutoSize = True
            ' Docking is laid out from the last-added control back, so the Right-docked label
            ' takes its width first and txtInput fills what remains.
            Me.Controls.Add(txtInput)
            Me.Controls.Add(lblSupplement)
            ' Matches the text box's height so the control has no empty band below the input.
            Me.Height = txtInput.Height
        End Sub

#Region "プロパティ"
        ''' <summary>
        ''' InitControl overwrites this when the definition gives a positive length.
        ''' </summary>
        Public Property MaxLength() As Integer
            Get
                Return txtInput.MaxLength
            End Get
            Set(ByVal value As Integer)
                txtInput.MaxLength = value
            End Set
        End Property

        Public Property PasswordChar() As Char
            Get
                Return txtInput.PasswordChar
            End Get
            Set(ByVal value As Char)
                txtInput.PasswordChar = value
            End Set
        End Property

        ''' <summary>
        ''' 入力欄の右に表示する補足文字(単位など)
        ''' </summary>
        Public Property SupplementText() As String
            Get
                Return lblSupplement.Text
            End Get
            Set(ByVal value As String)
                lblSupplement.Text = value
            End Set
        End Property

        Public Property TextReadOnly() As Boolean
            Get
                Return txtInput.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                txtInput.ReadOnly = value
            End Set
        End Property

        ''' <summary>
        ''' Browsable lets Text appear in the designer's property grid, where UserControl hides it.
        ''' </summary>
        <System.ComponentModel.Browsable(True)> _
        Public Overrides Property Text() As String
            Get
                Return txtInput.Text
            End Get
            Set(ByVal value As String)
                ' Assigning raises txtInput.TextChanged, which the handler below forwards as this
                ' control's TextChanged.
                txtInput.Text = value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' 定義情報から入力欄を初期化する
        ''' </summary>
        ''' <param name="objDefineItem">項目の定義</param>
        ''' <param name="enmControlType">入力の種類</param>
        ''' <param name="objLabel">項目名のラベル</param>
        ''' <param name="objLabelNecessary">必須マークのラベル(必須項目のみ表示する)</param>
        ''' <param name="objToolTip">項目名を表示するツールチップ</param>
        Public Sub InitControl(ByVal objDefineItem As CDefineItem, ByVal enmControlType As ControlType, ByVal objLabel As System.Windows.Forms.Label, _
                               ByRef objLabelNecessary As System.Windows.Forms.Label, ByRef objToolTip As System.Windows.Forms.ToolTip)
            ' Stored for the key filter; until InitControl runs the type is TextBox and every key
            ' is accepted.
            myControlType = enmControlType
            If objDefineItem.MaxLength > 0 Then
                txtInput.MaxLength = objDefineItem.MaxLength
            End If
            ' Passing Nothing skips the required mark; otherwise it shows only for items the
            ' definition marks as necessary.
            If objLabelNecessary IsNot Nothing Then
                objLabelNecessary.Visible = objDefineItem.Necessary
            End If
            ' Needs both the tooltip and the label, whose text is reused as the tip on the input.
            If objToolTip IsNot Nothing AndAlso objLabel IsNot Nothing Then
                objToolTip.SetToolTip(txtInput, objLabel.Text)
            End If
        End Sub

        ''' <summary>
        ''' 入力の種類に合わない文字を受け付けない
        ''' </summary>
        Private Sub txtInput_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtInput.KeyPress
            ' Control characters such as Backspace pass untouched, so deletion still works in the
            ' numeric modes.
            If Char.IsControl(e.KeyChar) Then
                Return
            End If
            Select Case myControlType
                Case ControlType.NUMBER
                    ' Setting Handled drops the key; Char.IsDigit also accepts Unicode decimal
                    ' digits beyond 0-9, such as full-width ones.
                    e.Handled = Not Char.IsDigit(e.KeyChar)
                Case ControlType.ALPHABET_NUMBER
                    ' The code below 128 restricts input to ASCII: A (65) passes, but é (233) is
                    ' dropped even though IsLetterOrDigit accepts it.
                    e.Handled = Not (AscW(e.KeyChar) < 128 AndAlso Char.IsLetterOrDigit(e.KeyChar))
            End Select
        End Sub

        Private Sub txtInput_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtInput.TextChanged
            Me.OnTextChanged(e)
        End Sub

        ''' <summary>
        ''' 補足文字は幅の半分まで(入力欄を隠さない)
        ''' </summary>
        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ' Integer division: a width of 201 caps the label at 100, so the supplement never
            ' takes more than half the width.
            lblSupplement.MaximumSize = New System.Drawing.Size(Me.Width \ 2, Me.Height)
        End Sub

    End Class

End Namespace

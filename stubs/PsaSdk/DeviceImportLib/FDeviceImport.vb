' Stand-in for the host program's device import library (see README): its window, asking which
' device to import from.
Imports System.Drawing
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Data

Namespace DRADEVIO.bt.psa.v2.Library.DeviceImportLib
    ''' <summary>
    ''' Lists the printers on this machine to import from (combo box cmbDevice, their host
    ''' addresses); for a speed dial import with rows selected in the caller's list, asks whether
    ''' the rows go from the list's start (rdoAll) or from the selected row (rdoSelect); btnOK is
    ''' its AcceptButton.
    ''' </summary>
    Friend Class FDeviceImport
        Inherits Form

        Private ReadOnly m_cmbDevice As New ComboBox With {.Name = "cmbDevice", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 12), .Width = 300}
        Private ReadOnly m_rdoAll As New RadioButton With {.Name = "rdoAll", .Text = "All", .Checked = True, .Location = New Point(12, 44), .Width = 140}
        Private ReadOnly m_rdoSelect As New RadioButton With {.Name = "rdoSelect", .Text = "Selected row", .Location = New Point(160, 44), .Width = 140}

        Public Sub New(ByVal objRequest As CImportRequest)
            Dim btnOK As New Button With {.Name = "btnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(132, 78)}
            Dim btnCancel As New Button With {.Name = "btnCancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(222, 78)}
            Me.Name = "FDeviceImport"
            Me.Text = objRequest.CommonSetting.MessageBoxTitle
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.ClientSize = New Size(324, 114)
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
            m_cmbDevice.Items.AddRange(DRADEVIO.bt.psa.v4.SdkLibV422.CDeviceStore.GetHostAddresses())
            If m_cmbDevice.Items.Count > 0 Then
                m_cmbDevice.SelectedIndex = 0
            End If
            Dim blnAskRows As Boolean = objRequest.ImportItem = EImportItem.ABBR AndAlso objRequest.ImportLimitSetting.ListSelectRowCount > 0
            m_rdoAll.Visible = blnAskRows
            m_rdoSelect.Visible = blnAskRows
            Me.Controls.AddRange(New Control() {m_cmbDevice, m_rdoAll, m_rdoSelect, btnOK, btnCancel})
        End Sub

        ''' <summary>The printer chosen ("" when there is none).</summary>
        Public ReadOnly Property HostAddress() As String
            Get
                Return If(CStr(m_cmbDevice.SelectedItem), "")
            End Get
        End Property

        Public ReadOnly Property LimitListSelect() As ELimitListSelect
            Get
                Return If(m_rdoSelect.Checked, ELimitListSelect.SELECT, ELimitListSelect.ALL)
            End Get
        End Property

    End Class
End Namespace

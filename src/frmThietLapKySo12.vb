' Lets the user choose a digital-signing provider and edit connection settings for EFY, VNPT,
' Viettel, ICA and ECA, saving each value through ModRegedit under one section. Load binds the
' provider combo to the NhaCungCapKySos enum. Shown then runs KhoiTaoDanhMuc and ReadConfigs, so
' the combo already has items when the saved provider is applied. The Save button writes every
' field back, and FormClosing may replace the dialog result with the stored one.
Imports LrSystemCore
Imports Lazy.Document.SignProviders
Public Class frmThietLapKySo12
    ''' <summary>
    ''' The constructor sets this True both before and after InitializeComponent, so it is True once
    ''' construction ends.
    ''' </summary>
    Protected _flgIgnore As Boolean = False 'không xử lý sự kiện
    Protected _dialogResult As System.Windows.Forms.DialogResult = DialogResult.None

#Region "Vars"
    ''' <summary>
    ''' ReadConfigs filters by this section and SaveConfigs writes under it. Both key each value by
    ''' the control's Name, so renaming a control loses the value stored under the old name.
    ''' </summary>
    Private sSection As String = "tt12"
#End Region

#Region "Customization interfaces"

    ''' <summary>
    ''' Unset fields fall back to an empty string, and the provider combo falls back to Nothing.
    ''' </summary>
    Protected Overridable Sub ReadConfigs()
        Dim tbReg As DataTable

        ' One query fetches the whole section. The per-field lookups below read from this table
        ' rather than querying again.
        tbReg = ModRegedit.GetRegedit("Where Section = '" & sSection & "'")

        '-------------------------
        'Nhà cung cấp kí số
        cboNhaCungCap.SelectedValue = ModRegedit.GetRegedit(tbReg, cboNhaCungCap.Name, Nothing)
        txtSerialToken.Text = ModRegedit.GetRegedit(tbReg, txtSerialToken.Name, "")
        'EFY
        txtUUIDEFY.Text = ModRegedit.GetRegedit(tbReg, txtUUIDEFY.Name, "")
        txtPINEFY.Text = ModRegedit.GetRegedit(tbReg, txtPINEFY.Name, "")

        'VNPT
        txtVNPTUrl.Text = ModRegedit.GetRegedit(tbReg, txtVNPTUrl.Name, "")
        txtVNPTClientID.Text = ModRegedit.GetRegedit(tbReg, txtVNPTClientID.Name, "")
        txtVNPTClientSecret.Text = ModRegedit.GetRegedit(tbReg, txtVNPTClientSecret.Name, "")
        txtVNPTUID.Text = ModRegedit.GetRegedit(tbReg, txtVNPTUID.Name, "")
        txtVNPTPassword.Text = ModRegedit.GetRegedit(tbReg, txtVNPTPassword.Name, "")
        txtVNPTUserSecret.Text = ModRegedit.GetRegedit(tbReg, txtVNPTUserSecret.Name, "")

        'Viettel
        txtViettelUrl.Text = ModRegedit.GetRegedit(tbReg, txtViettelUrl.Name, "")
        txtViettelNvKy.Text = ModRegedit.GetRegedit(tbReg, txtViettelNvKy.Name, "")

        'ICA
        txtICAUrl.Text = ModRegedit.GetRegedit(tbReg, txtICAUrl.Name, "")
        txtICANvKy.Text = ModRegedit.GetRegedit(tbReg, txtICANvKy.Name, "")

        'ECA
        txtECAUrl.Text = ModRegedit.GetRegedit(tbReg, txtECAUrl.Name, "")
        txtECAUsername.Text = ModRegedit.GetRegedit(tbReg, txtECAUsername.Name, "")
        txtECAPassword.Text = ModRegedit.GetRegedit(tbReg, txtECAPassword.Name, "")
        txtECACertSerial.Text = ModRegedit.GetRegedit(tbReg, txtECACertSerial.Name, "")
        txtECAPin.Text = ModRegedit.GetRegedit(tbReg, txtECAPin.Name, "")
    End Sub

    ''' <summary>
    ''' Every key written here matches one read in ReadConfigs, so a field added to one method must
    ''' also be added to the other to round-trip.
    ''' </summary>
    Protected Overridable Sub SaveConfigs()
        '---Config lưu---
        ModRegedit.SetRegedit(sSection, cboNhaCungCap.Name, cboNhaCungCap.SelectedValue)
        ModRegedit.SetRegedit(sSection, txtSerialToken.Name, txtSerialToken.Text)
        'EFY
        ModRegedit.SetRegedit(sSection, txtUUIDEFY.Name, txtUUIDEFY.Text)
        ModRegedit.SetRegedit(sSection, txtPINEFY.Name, txtPINEFY.Text)

        'VNPT
        ModRegedit.SetRegedit(sSection, txtVNPTUrl.Name, txtVNPTUrl.Text)
        ModRegedit.SetRegedit(sSection, txtVNPTClientID.Name, txtVNPTClientID.Text)
        ModRegedit.SetRegedit(sSection, txtVNPTClientSecret.Name, txtVNPTClientSecret.Text)
        ModRegedit.SetRegedit(sSection, txtVNPTUID.Name, txtVNPTUID.Text)
        ModRegedit.SetRegedit(sSection, txtVNPTPassword.Name, txtVNPTPassword.Text)
        ModRegedit.SetRegedit(sSection, txtVNPTUserSecret.Name, txtVNPTUserSecret.Text)

        'Viettel
        ModRegedit.SetRegedit(sSection, txtViettelUrl.Name, txtViettelUrl.Text)
        ModRegedit.SetRegedit(sSection, txtViettelNvKy.Name, txtViettelNvKy.Text)

        'ICA
        ModRegedit.SetRegedit(sSection, txtICAUrl.Name, txtICAUrl.Text)
        ModRegedit.SetRegedit(sSection, txtICANvKy.Name, txtICANvKy.Text)

        'ECA
        ModRegedit.SetRegedit(sSection, txtECAUrl.Name, txtECAUrl.Text)
        ModRegedit.SetRegedit(sSection, txtECAUsername.Name, txtECAUsername.Text)
        ModRegedit.SetRegedit(sSection, txtECAPassword.Name, txtECAPassword.Text)
        ModRegedit.SetRegedit(sSection, txtECACertSerial.Name, txtECACertSerial.Text)
        ModRegedit.SetRegedit(sSection, txtECAPin.Name, txtECAPin.Text)
    End Sub
    ''' <summary>
    ''' This is an empty hook. Shown calls it before ReadConfigs, so an override can fill lists
    ''' before saved values are put into them.
    ''' </summary>
    Protected Overridable Sub KhoiTaoDanhMuc()
    End Sub

#End Region

#Region "Form events"

    Public Sub New()
        _flgIgnore = True

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _flgIgnore = True
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Selecting the first enum entry gives a default provider, which ReadConfigs later replaces
    ''' with the saved one.
    ''' </summary>
    Private Sub frmThietLapKySo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dtNhaCungCap As DataTable
        dtNhaCungCap = ExEnum(Of NhaCungCapKySos).ToDataTable
        cboNhaCungCap.DataSource = dtNhaCungCap
        cboNhaCungCap.SelectFirstValue()

    End Sub
    ''' <summary>
    ''' Shown fires after Load, so cboNhaCungCap already has its DataSource when ReadConfigs sets
    ''' SelectedValue.
    ''' </summary>
    Private Sub frmThietLapKySo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Refresh() '<=Force updating graphic

        KhoiTaoDanhMuc()
        ReadConfigs()
    End Sub
    Private Sub frmThietLapKySo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' If another handler has already cancelled the close, the dialog result is left unchanged.
        If e.Cancel Then Return

        ' DialogResult is only overridden when _dialogResult holds a value other than None.
        If Me._dialogResult <> DialogResult.None Then DialogResult = Me._dialogResult

    End Sub

#End Region

#Region "Buttons events"
    Private Sub btnThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThoat.Click
        Me.Close()
    End Sub

    Private Sub btnLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLuu.Click
        ' SaveConfigs runs without any validation, and the success message is shown whenever it
        ' returns without throwing.
        SaveConfigs()
        MessageBox.Show("Lưu thiết lập thành công!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

    Private Sub chkSuDungKySo_CheckStateChanged(sender As Object, e As EventArgs) Handles chkSuDungKySo.CheckStateChanged
        ' The indeterminate state, which is neither Checked nor Unchecked, gets the label meaning
        ' the system setting applies.
        Select Case chkSuDungKySo.CheckState
            Case CheckState.Checked
                chkSuDungKySo.Text = "Sử dụng kí số XML [Sử dụng]"
            Case CheckState.Unchecked
                chkSuDungKySo.Text = "Sử dụng kí số XML [Không sử dụng]"
            Case Else
                chkSuDungKySo.Text = "Sử dụng kí số XML [Theo thết lập hệ thống]"
        End Select
    End Sub
End Class

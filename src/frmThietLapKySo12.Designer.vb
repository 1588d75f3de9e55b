<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThietLapKySo12
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThietLapKySo12))
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.fpnButons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnThoat = New System.Windows.Forms.Button()
        Me.btnLuu = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.chkSuDungKySo = New System.Windows.Forms.CheckBox()
        Me.cboNhaCungCap = New CommonComponents.ExTextComboBox()
        Me.FlatTabControl1 = New CommonComponents.FlatTabControl()
        Me.pageTlChung = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSerialToken = New System.Windows.Forms.TextBox()
        Me.pageEFY = New System.Windows.Forms.TabPage()
        Me.txtUUIDEFY = New System.Windows.Forms.TextBox()
        Me.lblEFYUUID = New System.Windows.Forms.Label()
        Me.txtPINEFY = New System.Windows.Forms.TextBox()
        Me.lblEFYPIN = New System.Windows.Forms.Label()
        Me.pageVNPT = New System.Windows.Forms.TabPage()
        Me.txtVNPTUserSecret = New System.Windows.Forms.TextBox()
        Me.lblVNPTUserSecret = New System.Windows.Forms.Label()
        Me.txtVNPTPassword = New System.Windows.Forms.TextBox()
        Me.lblVNPTPassword = New System.Windows.Forms.Label()
        Me.txtVNPTUID = New System.Windows.Forms.TextBox()
        Me.lblVNPTUID = New System.Windows.Forms.Label()
        Me.txtVNPTClientSecret = New System.Windows.Forms.TextBox()
        Me.lblClientSecret = New System.Windows.Forms.Label()
        Me.txtVNPTUrl = New System.Windows.Forms.TextBox()
        Me.lblVNPTUrl = New System.Windows.Forms.Label()
        Me.txtVNPTClientID = New System.Windows.Forms.TextBox()
        Me.lblVNPTClientID = New System.Windows.Forms.Label()
        Me.pageViettel = New System.Windows.Forms.TabPage()
        Me.txtViettelNvKy = New System.Windows.Forms.TextBox()
        Me.txtViettelUrl = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pageInstrustCA = New System.Windows.Forms.TabPage()
        Me.txtICANvKy = New System.Windows.Forms.TextBox()
        Me.txtICAUrl = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pageECA = New System.Windows.Forms.TabPage()
        Me.txtECAPin = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtECACertSerial = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtECAPassword = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtECAUrl = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtECAUsername = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlFooter.SuspendLayout()
        Me.fpnButons.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.FlatTabControl1.SuspendLayout()
        Me.pageTlChung.SuspendLayout()
        Me.pageEFY.SuspendLayout()
        Me.pageVNPT.SuspendLayout()
        Me.pageViettel.SuspendLayout()
        Me.pageInstrustCA.SuspendLayout()
        Me.pageECA.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.fpnButons)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 463)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(753, 36)
        Me.pnlFooter.TabIndex = 4
        '
        'fpnButons
        '
        Me.fpnButons.AutoSize = True
        Me.fpnButons.Controls.Add(Me.btnThoat)
        Me.fpnButons.Controls.Add(Me.btnLuu)
        Me.fpnButons.Dock = System.Windows.Forms.DockStyle.Right
        Me.fpnButons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.fpnButons.Location = New System.Drawing.Point(534, 0)
        Me.fpnButons.Margin = New System.Windows.Forms.Padding(4)
        Me.fpnButons.Name = "fpnButons"
        Me.fpnButons.Size = New System.Drawing.Size(219, 36)
        Me.fpnButons.TabIndex = 0
        Me.fpnButons.WrapContents = False
        '
        'btnThoat
        '
        Me.btnThoat.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnThoat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnThoat.Image = CType(resources.GetObject("btnThoat.Image"), System.Drawing.Image)
        Me.btnThoat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnThoat.Location = New System.Drawing.Point(111, 3)
        Me.btnThoat.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.btnThoat.Name = "btnThoat"
        Me.btnThoat.Size = New System.Drawing.Size(105, 30)
        Me.btnThoat.TabIndex = 4
        Me.btnThoat.Text = "      Thoát (&Esc)"
        Me.btnThoat.UseVisualStyleBackColor = True
        '
        'btnLuu
        '
        Me.btnLuu.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnLuu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLuu.Image = CType(resources.GetObject("btnLuu.Image"), System.Drawing.Image)
        Me.btnLuu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLuu.Location = New System.Drawing.Point(3, 3)
        Me.btnLuu.Name = "btnLuu"
        Me.btnLuu.Size = New System.Drawing.Size(105, 30)
        Me.btnLuu.TabIndex = 0
        Me.btnLuu.Text = "      &Lưu (F2)"
        Me.btnLuu.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Nhà cung cấp"
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.chkSuDungKySo)
        Me.pnlHeader.Controls.Add(Me.cboNhaCungCap)
        Me.pnlHeader.Controls.Add(Me.Label4)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(753, 61)
        Me.pnlHeader.TabIndex = 9
        '
        'chkSuDungKySo
        '
        Me.chkSuDungKySo.AutoSize = True
        Me.chkSuDungKySo.Checked = True
        Me.chkSuDungKySo.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkSuDungKySo.Location = New System.Drawing.Point(12, 7)
        Me.chkSuDungKySo.Name = "chkSuDungKySo"
        Me.chkSuDungKySo.Size = New System.Drawing.Size(278, 20)
        Me.chkSuDungKySo.TabIndex = 2
        Me.chkSuDungKySo.Text = "Sử dụng kí số XML [Theo thết lập hệ thống]"
        Me.chkSuDungKySo.ThreeState = True
        Me.ToolTip.SetToolTip(Me.chkSuDungKySo, "Thiết lập sử dụng kí số cho XML")
        Me.chkSuDungKySo.UseVisualStyleBackColor = True
        Me.chkSuDungKySo.Visible = False
        '
        'cboNhaCungCap
        '
        Me.cboNhaCungCap.BackColor = System.Drawing.SystemColors.Control
        Me.cboNhaCungCap.CodeMember = "intval"
        Me.cboNhaCungCap.DisplayMember = "description"
        Me.cboNhaCungCap.DropDownStyle = CommonComponents.ExTextComboBox.DropDownStyles.DropDownList
        Me.cboNhaCungCap.Location = New System.Drawing.Point(115, 33)
        Me.cboNhaCungCap.Name = "cboNhaCungCap"
        Me.cboNhaCungCap.Size = New System.Drawing.Size(285, 22)
        Me.cboNhaCungCap.SplitWordMatchMode = CommonComponents.SplitWordMatchModes.None
        Me.cboNhaCungCap.TabIndex = 1
        Me.cboNhaCungCap.ValueMember = "intval"
        '
        'FlatTabControl1
        '
        Me.FlatTabControl1.Controls.Add(Me.pageTlChung)
        Me.FlatTabControl1.Controls.Add(Me.pageEFY)
        Me.FlatTabControl1.Controls.Add(Me.pageVNPT)
        Me.FlatTabControl1.Controls.Add(Me.pageViettel)
        Me.FlatTabControl1.Controls.Add(Me.pageInstrustCA)
        Me.FlatTabControl1.Controls.Add(Me.pageECA)
        Me.FlatTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlatTabControl1.FocusLineColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FlatTabControl1.Location = New System.Drawing.Point(0, 61)
        Me.FlatTabControl1.Name = "FlatTabControl1"
        Me.FlatTabControl1.SelectedIndex = 0
        Me.FlatTabControl1.Size = New System.Drawing.Size(753, 402)
        Me.FlatTabControl1.TabHeaderHotForeColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FlatTabControl1.TabIndex = 8
        '
        'pageTlChung
        '
        Me.pageTlChung.BackColor = System.Drawing.Color.Transparent
        Me.pageTlChung.Controls.Add(Me.Label1)
        Me.pageTlChung.Controls.Add(Me.txtSerialToken)
        Me.pageTlChung.Location = New System.Drawing.Point(1, 25)
        Me.pageTlChung.Name = "pageTlChung"
        Me.pageTlChung.Padding = New System.Windows.Forms.Padding(3)
        Me.pageTlChung.Size = New System.Drawing.Size(751, 376)
        Me.pageTlChung.TabIndex = 0
        Me.pageTlChung.Text = "Thiết lập chung"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Serial"
        Me.ToolTip.SetToolTip(Me.Label1, "Serial của USB Token, của thiết bị kí, tài khoản ký")
        '
        'txtSerialToken
        '
        Me.txtSerialToken.Location = New System.Drawing.Point(115, 6)
        Me.txtSerialToken.Name = "txtSerialToken"
        Me.txtSerialToken.Size = New System.Drawing.Size(285, 22)
        Me.txtSerialToken.TabIndex = 3
        '
        'pageEFY
        '
        Me.pageEFY.BackColor = System.Drawing.Color.Transparent
        Me.pageEFY.Controls.Add(Me.txtUUIDEFY)
        Me.pageEFY.Controls.Add(Me.lblEFYUUID)
        Me.pageEFY.Controls.Add(Me.txtPINEFY)
        Me.pageEFY.Controls.Add(Me.lblEFYPIN)
        Me.pageEFY.Location = New System.Drawing.Point(1, 25)
        Me.pageEFY.Name = "pageEFY"
        Me.pageEFY.Padding = New System.Windows.Forms.Padding(3)
        Me.pageEFY.Size = New System.Drawing.Size(751, 376)
        Me.pageEFY.TabIndex = 1
        Me.pageEFY.Text = "EFY"
        '
        'txtUUIDEFY
        '
        Me.txtUUIDEFY.Location = New System.Drawing.Point(115, 6)
        Me.txtUUIDEFY.Name = "txtUUIDEFY"
        Me.txtUUIDEFY.Size = New System.Drawing.Size(285, 22)
        Me.txtUUIDEFY.TabIndex = 5
        '
        'lblEFYUUID
        '
        Me.lblEFYUUID.AutoSize = True
        Me.lblEFYUUID.Location = New System.Drawing.Point(12, 9)
        Me.lblEFYUUID.Name = "lblEFYUUID"
        Me.lblEFYUUID.Size = New System.Drawing.Size(40, 16)
        Me.lblEFYUUID.TabIndex = 4
        Me.lblEFYUUID.Text = "UUID"
        '
        'txtPINEFY
        '
        Me.txtPINEFY.Location = New System.Drawing.Point(115, 34)
        Me.txtPINEFY.Name = "txtPINEFY"
        Me.txtPINEFY.Size = New System.Drawing.Size(285, 22)
        Me.txtPINEFY.TabIndex = 7
        '
        'lblEFYPIN
        '
        Me.lblEFYPIN.AutoSize = True
        Me.lblEFYPIN.Location = New System.Drawing.Point(12, 37)
        Me.lblEFYPIN.Name = "lblEFYPIN"
        Me.lblEFYPIN.Size = New System.Drawing.Size(29, 16)
        Me.lblEFYPIN.TabIndex = 6
        Me.lblEFYPIN.Text = "PIN"
        '
        'pageVNPT
        '
        Me.pageVNPT.BackColor = System.Drawing.Color.Transparent
        Me.pageVNPT.Controls.Add(Me.txtVNPTUserSecret)
        Me.pageVNPT.Controls.Add(Me.lblVNPTUserSecret)
        Me.pageVNPT.Controls.Add(Me.txtVNPTPassword)
        Me.pageVNPT.Controls.Add(Me.lblVNPTPassword)
        Me.pageVNPT.Controls.Add(Me.txtVNPTUID)
        Me.pageVNPT.Controls.Add(Me.lblVNPTUID)
        Me.pageVNPT.Controls.Add(Me.txtVNPTClientSecret)
        Me.pageVNPT.Controls.Add(Me.lblClientSecret)
        Me.pageVNPT.Controls.Add(Me.txtVNPTUrl)
        Me.pageVNPT.Controls.Add(Me.lblVNPTUrl)
        Me.pageVNPT.Controls.Add(Me.txtVNPTClientID)
        Me.pageVNPT.Controls.Add(Me.lblVNPTClientID)
        Me.pageVNPT.Location = New System.Drawing.Point(1, 25)
        Me.pageVNPT.Name = "pageVNPT"
        Me.pageVNPT.Padding = New System.Windows.Forms.Padding(3)
        Me.pageVNPT.Size = New System.Drawing.Size(751, 376)
        Me.pageVNPT.TabIndex = 2
        Me.pageVNPT.Text = "VNPT (SmartCA TH)"
        '
        'txtVNPTUserSecret
        '
        Me.txtVNPTUserSecret.Location = New System.Drawing.Point(114, 146)
        Me.txtVNPTUserSecret.Name = "txtVNPTUserSecret"
        Me.txtVNPTUserSecret.Size = New System.Drawing.Size(285, 22)
        Me.txtVNPTUserSecret.TabIndex = 11
        '
        'lblVNPTUserSecret
        '
        Me.lblVNPTUserSecret.AutoSize = True
        Me.lblVNPTUserSecret.Location = New System.Drawing.Point(11, 149)
        Me.lblVNPTUserSecret.Name = "lblVNPTUserSecret"
        Me.lblVNPTUserSecret.Size = New System.Drawing.Size(75, 16)
        Me.lblVNPTUserSecret.TabIndex = 10
        Me.lblVNPTUserSecret.Text = "UserSecret"
        '
        'txtVNPTPassword
        '
        Me.txtVNPTPassword.Location = New System.Drawing.Point(114, 118)
        Me.txtVNPTPassword.Name = "txtVNPTPassword"
        Me.txtVNPTPassword.Size = New System.Drawing.Size(285, 22)
        Me.txtVNPTPassword.TabIndex = 9
        '
        'lblVNPTPassword
        '
        Me.lblVNPTPassword.AutoSize = True
        Me.lblVNPTPassword.Location = New System.Drawing.Point(11, 121)
        Me.lblVNPTPassword.Name = "lblVNPTPassword"
        Me.lblVNPTPassword.Size = New System.Drawing.Size(67, 16)
        Me.lblVNPTPassword.TabIndex = 8
        Me.lblVNPTPassword.Text = "Password"
        '
        'txtVNPTUID
        '
        Me.txtVNPTUID.Location = New System.Drawing.Point(114, 90)
        Me.txtVNPTUID.Name = "txtVNPTUID"
        Me.txtVNPTUID.Size = New System.Drawing.Size(285, 22)
        Me.txtVNPTUID.TabIndex = 7
        '
        'lblVNPTUID
        '
        Me.lblVNPTUID.AutoSize = True
        Me.lblVNPTUID.Location = New System.Drawing.Point(11, 93)
        Me.lblVNPTUID.Name = "lblVNPTUID"
        Me.lblVNPTUID.Size = New System.Drawing.Size(30, 16)
        Me.lblVNPTUID.TabIndex = 6
        Me.lblVNPTUID.Text = "UID"
        '
        'txtVNPTClientSecret
        '
        Me.txtVNPTClientSecret.Location = New System.Drawing.Point(114, 62)
        Me.txtVNPTClientSecret.Name = "txtVNPTClientSecret"
        Me.txtVNPTClientSecret.Size = New System.Drawing.Size(285, 22)
        Me.txtVNPTClientSecret.TabIndex = 5
        '
        'lblClientSecret
        '
        Me.lblClientSecret.AutoSize = True
        Me.lblClientSecret.Location = New System.Drawing.Point(11, 65)
        Me.lblClientSecret.Name = "lblClientSecret"
        Me.lblClientSecret.Size = New System.Drawing.Size(79, 16)
        Me.lblClientSecret.TabIndex = 4
        Me.lblClientSecret.Text = "ClientSecret"
        '
        'txtVNPTUrl
        '
        Me.txtVNPTUrl.Location = New System.Drawing.Point(114, 6)
        Me.txtVNPTUrl.Name = "txtVNPTUrl"
        Me.txtVNPTUrl.Size = New System.Drawing.Size(285, 22)
        Me.txtVNPTUrl.TabIndex = 1
        '
        'lblVNPTUrl
        '
        Me.lblVNPTUrl.AutoSize = True
        Me.lblVNPTUrl.Location = New System.Drawing.Point(11, 9)
        Me.lblVNPTUrl.Name = "lblVNPTUrl"
        Me.lblVNPTUrl.Size = New System.Drawing.Size(24, 16)
        Me.lblVNPTUrl.TabIndex = 0
        Me.lblVNPTUrl.Text = "Url"
        '
        'txtVNPTClientID
        '
        Me.txtVNPTClientID.Location = New System.Drawing.Point(114, 34)
        Me.txtVNPTClientID.Name = "txtVNPTClientID"
        Me.txtVNPTClientID.Size = New System.Drawing.Size(285, 22)
        Me.txtVNPTClientID.TabIndex = 3
        '
        'lblVNPTClientID
        '
        Me.lblVNPTClientID.AutoSize = True
        Me.lblVNPTClientID.Location = New System.Drawing.Point(11, 37)
        Me.lblVNPTClientID.Name = "lblVNPTClientID"
        Me.lblVNPTClientID.Size = New System.Drawing.Size(53, 16)
        Me.lblVNPTClientID.TabIndex = 2
        Me.lblVNPTClientID.Text = "ClientID"
        '
        'pageViettel
        '
        Me.pageViettel.BackColor = System.Drawing.Color.Transparent
        Me.pageViettel.Controls.Add(Me.txtViettelNvKy)
        Me.pageViettel.Controls.Add(Me.txtViettelUrl)
        Me.pageViettel.Controls.Add(Me.Label3)
        Me.pageViettel.Controls.Add(Me.Label2)
        Me.pageViettel.Location = New System.Drawing.Point(1, 25)
        Me.pageViettel.Name = "pageViettel"
        Me.pageViettel.Padding = New System.Windows.Forms.Padding(3)
        Me.pageViettel.Size = New System.Drawing.Size(751, 376)
        Me.pageViettel.TabIndex = 3
        Me.pageViettel.Text = "Viettel (MySign)"
        '
        'txtViettelNvKy
        '
        Me.txtViettelNvKy.Location = New System.Drawing.Point(114, 34)
        Me.txtViettelNvKy.Name = "txtViettelNvKy"
        Me.txtViettelNvKy.Size = New System.Drawing.Size(285, 22)
        Me.txtViettelNvKy.TabIndex = 1
        '
        'txtViettelUrl
        '
        Me.txtViettelUrl.Location = New System.Drawing.Point(114, 6)
        Me.txtViettelUrl.Name = "txtViettelUrl"
        Me.txtViettelUrl.Size = New System.Drawing.Size(285, 22)
        Me.txtViettelUrl.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Url"
        Me.ToolTip.SetToolTip(Me.Label3, "Url để kí số MySign")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nhân viên ký"
        '
        'pageInstrustCA
        '
        Me.pageInstrustCA.BackColor = System.Drawing.Color.Transparent
        Me.pageInstrustCA.Controls.Add(Me.txtICANvKy)
        Me.pageInstrustCA.Controls.Add(Me.txtICAUrl)
        Me.pageInstrustCA.Controls.Add(Me.Label5)
        Me.pageInstrustCA.Controls.Add(Me.Label6)
        Me.pageInstrustCA.Location = New System.Drawing.Point(1, 25)
        Me.pageInstrustCA.Name = "pageInstrustCA"
        Me.pageInstrustCA.Padding = New System.Windows.Forms.Padding(3)
        Me.pageInstrustCA.Size = New System.Drawing.Size(751, 376)
        Me.pageInstrustCA.TabIndex = 4
        Me.pageInstrustCA.Text = "Instrust CA (ICA)"
        '
        'txtICANvKy
        '
        Me.txtICANvKy.Location = New System.Drawing.Point(114, 34)
        Me.txtICANvKy.Name = "txtICANvKy"
        Me.txtICANvKy.Size = New System.Drawing.Size(285, 22)
        Me.txtICANvKy.TabIndex = 5
        '
        'txtICAUrl
        '
        Me.txtICAUrl.Location = New System.Drawing.Point(114, 6)
        Me.txtICAUrl.Name = "txtICAUrl"
        Me.txtICAUrl.Size = New System.Drawing.Size(285, 22)
        Me.txtICAUrl.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Url"
        Me.ToolTip.SetToolTip(Me.Label5, "Url để kí số ICA")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Nhân viên ký"
        '
        'pageECA
        '
        Me.pageECA.BackColor = System.Drawing.Color.Transparent
        Me.pageECA.Controls.Add(Me.txtECAPin)
        Me.pageECA.Controls.Add(Me.Label10)
        Me.pageECA.Controls.Add(Me.txtECACertSerial)
        Me.pageECA.Controls.Add(Me.Label9)
        Me.pageECA.Controls.Add(Me.txtECAPassword)
        Me.pageECA.Controls.Add(Me.Label8)
        Me.pageECA.Controls.Add(Me.txtECAUrl)
        Me.pageECA.Controls.Add(Me.Label11)
        Me.pageECA.Controls.Add(Me.txtECAUsername)
        Me.pageECA.Controls.Add(Me.Label7)
        Me.pageECA.Location = New System.Drawing.Point(1, 25)
        Me.pageECA.Name = "pageECA"
        Me.pageECA.Padding = New System.Windows.Forms.Padding(3)
        Me.pageECA.Size = New System.Drawing.Size(751, 376)
        Me.pageECA.TabIndex = 5
        Me.pageECA.Text = "DreamSoft (ECA)"
        '
        'txtECAPin
        '
        Me.txtECAPin.Location = New System.Drawing.Point(114, 118)
        Me.txtECAPin.Name = "txtECAPin"
        Me.txtECAPin.Size = New System.Drawing.Size(285, 22)
        Me.txtECAPin.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 121)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Pin"
        '
        'txtECACertSerial
        '
        Me.txtECACertSerial.Location = New System.Drawing.Point(114, 90)
        Me.txtECACertSerial.Name = "txtECACertSerial"
        Me.txtECACertSerial.Size = New System.Drawing.Size(285, 22)
        Me.txtECACertSerial.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "CertSerial"
        '
        'txtECAPassword
        '
        Me.txtECAPassword.Location = New System.Drawing.Point(114, 62)
        Me.txtECAPassword.Name = "txtECAPassword"
        Me.txtECAPassword.Size = New System.Drawing.Size(285, 22)
        Me.txtECAPassword.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Password"
        '
        'txtECAUrl
        '
        Me.txtECAUrl.Location = New System.Drawing.Point(114, 6)
        Me.txtECAUrl.Name = "txtECAUrl"
        Me.txtECAUrl.Size = New System.Drawing.Size(285, 22)
        Me.txtECAUrl.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Url"
        '
        'txtECAUsername
        '
        Me.txtECAUsername.Location = New System.Drawing.Point(114, 34)
        Me.txtECAUsername.Name = "txtECAUsername"
        Me.txtECAUsername.Size = New System.Drawing.Size(285, 22)
        Me.txtECAUsername.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Username"
        '
        'frmThietLapKySo12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(753, 499)
        Me.Controls.Add(Me.FlatTabControl1)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.pnlFooter)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmThietLapKySo12"
        Me.Text = "Thiết lập ký số"
        Me.pnlFooter.ResumeLayout(False)
        Me.pnlFooter.PerformLayout()
        Me.fpnButons.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.FlatTabControl1.ResumeLayout(False)
        Me.pageTlChung.ResumeLayout(False)
        Me.pageTlChung.PerformLayout()
        Me.pageEFY.ResumeLayout(False)
        Me.pageEFY.PerformLayout()
        Me.pageVNPT.ResumeLayout(False)
        Me.pageVNPT.PerformLayout()
        Me.pageViettel.ResumeLayout(False)
        Me.pageViettel.PerformLayout()
        Me.pageInstrustCA.ResumeLayout(False)
        Me.pageInstrustCA.PerformLayout()
        Me.pageECA.ResumeLayout(False)
        Me.pageECA.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents fpnButons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnThoat As System.Windows.Forms.Button
    Friend WithEvents btnLuu As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSerialToken As System.Windows.Forms.TextBox
    Friend WithEvents lblEFYUUID As System.Windows.Forms.Label
    Friend WithEvents txtUUIDEFY As System.Windows.Forms.TextBox
    Friend WithEvents lblEFYPIN As System.Windows.Forms.Label
    Friend WithEvents txtPINEFY As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboNhaCungCap As CommonComponents.ExTextComboBox
    Friend WithEvents FlatTabControl1 As CommonComponents.FlatTabControl
    Friend WithEvents pageTlChung As System.Windows.Forms.TabPage
    Friend WithEvents pageEFY As System.Windows.Forms.TabPage
    Friend WithEvents pageVNPT As System.Windows.Forms.TabPage
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents txtVNPTClientID As System.Windows.Forms.TextBox
    Friend WithEvents lblVNPTClientID As System.Windows.Forms.Label
    Friend WithEvents txtVNPTClientSecret As System.Windows.Forms.TextBox
    Friend WithEvents lblClientSecret As System.Windows.Forms.Label
    Friend WithEvents txtVNPTUserSecret As System.Windows.Forms.TextBox
    Friend WithEvents lblVNPTUserSecret As System.Windows.Forms.Label
    Friend WithEvents txtVNPTPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblVNPTPassword As System.Windows.Forms.Label
    Friend WithEvents txtVNPTUID As System.Windows.Forms.TextBox
    Friend WithEvents lblVNPTUID As System.Windows.Forms.Label
    Friend WithEvents txtVNPTUrl As System.Windows.Forms.TextBox
    Friend WithEvents lblVNPTUrl As System.Windows.Forms.Label
    Friend WithEvents chkSuDungKySo As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents pageViettel As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtViettelUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pageInstrustCA As System.Windows.Forms.TabPage
    Friend WithEvents txtICAUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pageECA As System.Windows.Forms.TabPage
    Friend WithEvents txtECAUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtECAPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtECACertSerial As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtECAPin As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtECAUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtViettelNvKy As System.Windows.Forms.TextBox
    Friend WithEvents txtICANvKy As System.Windows.Forms.TextBox
End Class

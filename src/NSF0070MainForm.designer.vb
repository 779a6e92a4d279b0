Partial Class NSF0070MainForm
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents Label33 As System.Windows.Forms.Label
	Public WithEvents Label34 As System.Windows.Forms.Label
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents cmb_customer As System.Windows.Forms.ComboBox
	Public WithEvents cmb_derivery As System.Windows.Forms.ComboBox
	Public WithEvents cmb_div_sale As System.Windows.Forms.ComboBox
	Public WithEvents cmb_gread As System.Windows.Forms.ComboBox
	Public WithEvents cmb_product As System.Windows.Forms.ComboBox
	Public WithEvents cmd_cancel As System.Windows.Forms.Button
	Public WithEvents cmd_del As System.Windows.Forms.Button
	Public WithEvents cmd_end As System.Windows.Forms.Button
	Public WithEvents cmd_ins As System.Windows.Forms.Button
	Public WithEvents cmd_kaishi As System.Windows.Forms.Button
	Public WithEvents cmd_sale_history As System.Windows.Forms.Button
	Public WithEvents cmd_save As System.Windows.Forms.Button
	Public WithEvents cmd_ship_history As System.Windows.Forms.Button
	Public WithEvents cmd_upd As System.Windows.Forms.Button
	Public WithEvents fra_dts As System.Windows.Forms.GroupBox
	Public WithEvents fra_dts2 As System.Windows.Forms.GroupBox
	Public WithEvents txt_Tax_marume As System.Windows.Forms.TextBox
	Public WithEvents txt_Tax_marume1 As System.Windows.Forms.TextBox
	Public WithEvents txt_cdGread As System.Windows.Forms.TextBox
	Public WithEvents txt_changed As System.Windows.Forms.TextBox
	Public WithEvents txt_customer As System.Windows.Forms.TextBox
	Public WithEvents txt_derivery As System.Windows.Forms.TextBox
	Public WithEvents txt_div_sale As System.Windows.Forms.TextBox
	Public WithEvents txt_div_tax As System.Windows.Forms.TextBox
	Public WithEvents txt_dt_sale As System.Windows.Forms.TextBox
	Public WithEvents txt_dt_ship_product As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_day As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_day2 As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_month As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_month2 As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_year As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_year2 As System.Windows.Forms.TextBox
	Public WithEvents txt_marumeketa As System.Windows.Forms.TextBox
	Public WithEvents txt_marumeketa1 As System.Windows.Forms.TextBox
	Public WithEvents txt_mode As System.Windows.Forms.TextBox
	Public WithEvents txt_moist As System.Windows.Forms.TextBox
	Public WithEvents txt_money As System.Windows.Forms.TextBox
	Public WithEvents txt_money_adjust As System.Windows.Forms.TextBox
	Public WithEvents txt_money_adjustafter As System.Windows.Forms.TextBox
	Public WithEvents txt_money_freight As System.Windows.Forms.TextBox
	Public WithEvents txt_no_moist As System.Windows.Forms.TextBox
	Public WithEvents txt_no_moistslc As System.Windows.Forms.TextBox
	Public WithEvents txt_no_sale As System.Windows.Forms.TextBox
	Public WithEvents txt_no_ship_product As System.Windows.Forms.TextBox
	Public WithEvents txt_note As System.Windows.Forms.TextBox
	Public WithEvents txt_percent As System.Windows.Forms.TextBox
	Public WithEvents txt_price_unit_freght As System.Windows.Forms.TextBox
	Public WithEvents txt_product As System.Windows.Forms.TextBox
	Public WithEvents txt_rate_tax As System.Windows.Forms.TextBox
	Public WithEvents txt_subselectedSale As System.Windows.Forms.TextBox
	Public WithEvents txt_subselectedShip As System.Windows.Forms.TextBox
	Public WithEvents txt_tax As System.Windows.Forms.TextBox
	Public WithEvents txt_termid As System.Windows.Forms.TextBox
	Public WithEvents txt_unit_price As System.Windows.Forms.TextBox
	Public WithEvents txt_weight As System.Windows.Forms.TextBox

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.cmd_cancel = New System.Windows.Forms.Button
		Me.cmd_save = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.txt_termid = New System.Windows.Forms.TextBox
		Me.txt_mode = New System.Windows.Forms.TextBox
		Me.cmd_end = New System.Windows.Forms.Button
		Me.cmd_del = New System.Windows.Forms.Button
		Me.cmd_upd = New System.Windows.Forms.Button
		Me.cmd_ins = New System.Windows.Forms.Button
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.txt_money_no_fraction_adjust = New System.Windows.Forms.TextBox
		Me.txt_Tax_marume1 = New System.Windows.Forms.TextBox
		Me.txt_marumeketa1 = New System.Windows.Forms.TextBox
		Me.txt_marumeketa = New System.Windows.Forms.TextBox
		Me.txt_Tax_marume = New System.Windows.Forms.TextBox
		Me.txt_div_tax = New System.Windows.Forms.TextBox
		Me.txt_percent = New System.Windows.Forms.TextBox
		Me.txt_price_unit_freght = New System.Windows.Forms.TextBox
		Me.txt_money_freight = New System.Windows.Forms.TextBox
		Me.txt_rate_tax = New System.Windows.Forms.TextBox
		Me.txt_tax = New System.Windows.Forms.TextBox
		Me.txt_note = New System.Windows.Forms.TextBox
		Me.txt_money_adjustafter = New System.Windows.Forms.TextBox
		Me.txt_money_all = New System.Windows.Forms.TextBox
		Me.txt_money_adjust = New System.Windows.Forms.TextBox
		Me.txt_weight = New System.Windows.Forms.TextBox
		Me.txt_unit_price = New System.Windows.Forms.TextBox
		Me.txt_money_fraction_adjust = New System.Windows.Forms.TextBox
		Me.txt_money = New System.Windows.Forms.TextBox
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label44 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.txt_product_search = New System.Windows.Forms.TextBox
		Me.cmb_product_search = New System.Windows.Forms.ComboBox
		Me.cmb_derivery_search = New System.Windows.Forms.ComboBox
		Me.txt_derivery_search = New System.Windows.Forms.TextBox
		Me.cmb_customer_search = New System.Windows.Forms.ComboBox
		Me.txt_customer_search = New System.Windows.Forms.TextBox
		Me.Label45 = New System.Windows.Forms.Label
		Me.Label46 = New System.Windows.Forms.Label
		Me.Label47 = New System.Windows.Forms.Label
		Me.fra_dts2 = New System.Windows.Forms.GroupBox
		Me.Label23 = New System.Windows.Forms.Label
		Me.txt_dt_ship_product = New System.Windows.Forms.TextBox
		Me.txt_dts_day2 = New System.Windows.Forms.TextBox
		Me.txt_dts_month2 = New System.Windows.Forms.TextBox
		Me.txt_dts_year2 = New System.Windows.Forms.TextBox
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me.Label33 = New System.Windows.Forms.Label
		Me.txt_div_sale = New System.Windows.Forms.TextBox
		Me.cmb_div_sale = New System.Windows.Forms.ComboBox
		Me.fra_dts = New System.Windows.Forms.GroupBox
		Me.txt_dts_year = New System.Windows.Forms.TextBox
		Me.txt_dts_month = New System.Windows.Forms.TextBox
		Me.txt_dts_day = New System.Windows.Forms.TextBox
		Me.txt_dt_sale = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.txt_changed = New System.Windows.Forms.TextBox
		Me.txt_subselectedSale = New System.Windows.Forms.TextBox
		Me.txt_subselectedShip = New System.Windows.Forms.TextBox
		Me.txt_no_sale = New System.Windows.Forms.TextBox
		Me.cmd_ship_history = New System.Windows.Forms.Button
		Me.cmd_sale_history = New System.Windows.Forms.Button
		Me.Label9 = New System.Windows.Forms.Label
		Me.txt_no_ship_product = New System.Windows.Forms.TextBox
		Me.cmb_gread = New System.Windows.Forms.ComboBox
		Me.txt_product = New System.Windows.Forms.TextBox
		Me.cmb_product = New System.Windows.Forms.ComboBox
		Me.txt_cdGread = New System.Windows.Forms.TextBox
		Me.cmb_derivery = New System.Windows.Forms.ComboBox
		Me.txt_derivery = New System.Windows.Forms.TextBox
		Me.cmb_customer = New System.Windows.Forms.ComboBox
		Me.txt_customer = New System.Windows.Forms.TextBox
		Me.txt_moist = New System.Windows.Forms.TextBox
		Me.cmd_kaishi = New System.Windows.Forms.Button
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label35 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txt_no_moist = New System.Windows.Forms.TextBox
		Me.txt_no_moistslc = New System.Windows.Forms.TextBox
		Me.Label34 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.txt_fsc = New System.Windows.Forms.TextBox
		Me.txt_name_fsc = New System.Windows.Forms.TextBox
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.fra_dts2.SuspendLayout()
		Me.fra_dts.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.cmd_cancel)
		Me.Frame3.Controls.Add(Me.cmd_save)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(3, 599)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(1006, 61)
		Me.Frame3.TabIndex = 41
		Me.Frame3.TabStop = False
		'
		'cmd_cancel
		'
		Me.cmd_cancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_cancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_cancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_cancel.Location = New System.Drawing.Point(915, 15)
		Me.cmd_cancel.Name = "cmd_cancel"
		Me.cmd_cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_cancel.Size = New System.Drawing.Size(79, 37)
		Me.cmd_cancel.TabIndex = 34
		Me.cmd_cancel.TabStop = False
		Me.cmd_cancel.Text = "ｷｬﾝｾﾙ"
		Me.cmd_cancel.UseVisualStyleBackColor = False
		'
		'cmd_save
		'
		Me.cmd_save.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_save.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_save.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_save.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_save.Location = New System.Drawing.Point(9, 15)
		Me.cmd_save.Name = "cmd_save"
		Me.cmd_save.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_save.Size = New System.Drawing.Size(79, 37)
		Me.cmd_save.TabIndex = 33
		Me.cmd_save.TabStop = False
		Me.cmd_save.Text = "登録"
		Me.cmd_save.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.txt_termid)
		Me.Frame2.Controls.Add(Me.txt_mode)
		Me.Frame2.Controls.Add(Me.cmd_end)
		Me.Frame2.Controls.Add(Me.cmd_del)
		Me.Frame2.Controls.Add(Me.cmd_upd)
		Me.Frame2.Controls.Add(Me.cmd_ins)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(510, 3)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(502, 61)
		Me.Frame2.TabIndex = 39
		Me.Frame2.TabStop = False
		'
		'txt_termid
		'
		Me.txt_termid.AcceptsReturn = True
		Me.txt_termid.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_termid.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_termid.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_termid.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_termid.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_termid.Location = New System.Drawing.Point(330, 30)
		Me.txt_termid.MaxLength = 0
		Me.txt_termid.Name = "txt_termid"
		Me.txt_termid.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_termid.Size = New System.Drawing.Size(73, 22)
		Me.txt_termid.TabIndex = 69
		Me.txt_termid.TabStop = False
		'
		'txt_mode
		'
		Me.txt_mode.AcceptsReturn = True
		Me.txt_mode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_mode.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_mode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_mode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_mode.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_mode.Location = New System.Drawing.Point(279, 30)
		Me.txt_mode.MaxLength = 0
		Me.txt_mode.Name = "txt_mode"
		Me.txt_mode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_mode.Size = New System.Drawing.Size(46, 22)
		Me.txt_mode.TabIndex = 68
		Me.txt_mode.TabStop = False
		'
		'cmd_end
		'
		Me.cmd_end.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_end.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_end.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_end.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_end.Location = New System.Drawing.Point(411, 15)
		Me.cmd_end.Name = "cmd_end"
		Me.cmd_end.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_end.Size = New System.Drawing.Size(79, 37)
		Me.cmd_end.TabIndex = 38
		Me.cmd_end.TabStop = False
		Me.cmd_end.Text = "終了"
		Me.cmd_end.UseVisualStyleBackColor = False
		'
		'cmd_del
		'
		Me.cmd_del.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_del.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_del.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_del.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_del.Location = New System.Drawing.Point(189, 15)
		Me.cmd_del.Name = "cmd_del"
		Me.cmd_del.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_del.Size = New System.Drawing.Size(79, 37)
		Me.cmd_del.TabIndex = 37
		Me.cmd_del.TabStop = False
		Me.cmd_del.Text = "削除"
		Me.cmd_del.UseVisualStyleBackColor = False
		'
		'cmd_upd
		'
		Me.cmd_upd.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_upd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_upd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_upd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_upd.Location = New System.Drawing.Point(99, 15)
		Me.cmd_upd.Name = "cmd_upd"
		Me.cmd_upd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_upd.Size = New System.Drawing.Size(79, 37)
		Me.cmd_upd.TabIndex = 36
		Me.cmd_upd.TabStop = False
		Me.cmd_upd.Text = "修正"
		Me.cmd_upd.UseVisualStyleBackColor = False
		'
		'cmd_ins
		'
		Me.cmd_ins.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_ins.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_ins.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_ins.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_ins.Location = New System.Drawing.Point(9, 15)
		Me.cmd_ins.Name = "cmd_ins"
		Me.cmd_ins.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_ins.Size = New System.Drawing.Size(79, 37)
		Me.cmd_ins.TabIndex = 35
		Me.cmd_ins.TabStop = False
		Me.cmd_ins.Text = "新規"
		Me.cmd_ins.UseVisualStyleBackColor = False
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me.txt_money_no_fraction_adjust)
		Me.Frame5.Controls.Add(Me.txt_Tax_marume1)
		Me.Frame5.Controls.Add(Me.txt_marumeketa1)
		Me.Frame5.Controls.Add(Me.txt_marumeketa)
		Me.Frame5.Controls.Add(Me.txt_Tax_marume)
		Me.Frame5.Controls.Add(Me.txt_div_tax)
		Me.Frame5.Controls.Add(Me.txt_percent)
		Me.Frame5.Controls.Add(Me.txt_price_unit_freght)
		Me.Frame5.Controls.Add(Me.txt_money_freight)
		Me.Frame5.Controls.Add(Me.txt_rate_tax)
		Me.Frame5.Controls.Add(Me.txt_tax)
		Me.Frame5.Controls.Add(Me.txt_note)
		Me.Frame5.Controls.Add(Me.txt_money_adjustafter)
		Me.Frame5.Controls.Add(Me.txt_money_all)
		Me.Frame5.Controls.Add(Me.txt_money_adjust)
		Me.Frame5.Controls.Add(Me.txt_weight)
		Me.Frame5.Controls.Add(Me.txt_unit_price)
		Me.Frame5.Controls.Add(Me.txt_money_fraction_adjust)
		Me.Frame5.Controls.Add(Me.txt_money)
		Me.Frame5.Controls.Add(Me.Label31)
		Me.Frame5.Controls.Add(Me.Label30)
		Me.Frame5.Controls.Add(Me.Label29)
		Me.Frame5.Controls.Add(Me.Label28)
		Me.Frame5.Controls.Add(Me.Label25)
		Me.Frame5.Controls.Add(Me.Label24)
		Me.Frame5.Controls.Add(Me.Label14)
		Me.Frame5.Controls.Add(Me.Label13)
		Me.Frame5.Controls.Add(Me.Label10)
		Me.Frame5.Controls.Add(Me.Label22)
		Me.Frame5.Controls.Add(Me.Label44)
		Me.Frame5.Controls.Add(Me.Label38)
		Me.Frame5.Controls.Add(Me.Label21)
		Me.Frame5.Controls.Add(Me.Label20)
		Me.Frame5.Controls.Add(Me.Label17)
		Me.Frame5.Controls.Add(Me.Label43)
		Me.Frame5.Controls.Add(Me.Label16)
		Me.Frame5.Controls.Add(Me.Label15)
		Me.Frame5.Controls.Add(Me.Label12)
		Me.Frame5.Controls.Add(Me.Label37)
		Me.Frame5.Controls.Add(Me.Label5)
		Me.Frame5.Controls.Add(Me.Label7)
		Me.Frame5.Controls.Add(Me.Label8)
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(3, 335)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(1006, 264)
		Me.Frame5.TabIndex = 43
		Me.Frame5.TabStop = False
		'
		'txt_money_no_fraction_adjust
		'
		Me.txt_money_no_fraction_adjust.AcceptsReturn = True
		Me.txt_money_no_fraction_adjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_money_no_fraction_adjust.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_money_no_fraction_adjust.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_money_no_fraction_adjust.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_money_no_fraction_adjust.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_money_no_fraction_adjust.Location = New System.Drawing.Point(507, 87)
		Me.txt_money_no_fraction_adjust.MaxLength = 0
		Me.txt_money_no_fraction_adjust.Name = "txt_money_no_fraction_adjust"
		Me.txt_money_no_fraction_adjust.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_money_no_fraction_adjust.Size = New System.Drawing.Size(106, 22)
		Me.txt_money_no_fraction_adjust.TabIndex = 84
		Me.txt_money_no_fraction_adjust.TabStop = False
		'
		'txt_Tax_marume1
		'
		Me.txt_Tax_marume1.AcceptsReturn = True
		Me.txt_Tax_marume1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_Tax_marume1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_Tax_marume1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_Tax_marume1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_Tax_marume1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_Tax_marume1.Location = New System.Drawing.Point(336, 87)
		Me.txt_Tax_marume1.MaxLength = 0
		Me.txt_Tax_marume1.Name = "txt_Tax_marume1"
		Me.txt_Tax_marume1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_Tax_marume1.Size = New System.Drawing.Size(106, 22)
		Me.txt_Tax_marume1.TabIndex = 84
		Me.txt_Tax_marume1.TabStop = False
		'
		'txt_marumeketa1
		'
		Me.txt_marumeketa1.AcceptsReturn = True
		Me.txt_marumeketa1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_marumeketa1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_marumeketa1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_marumeketa1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_marumeketa1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_marumeketa1.Location = New System.Drawing.Point(450, 87)
		Me.txt_marumeketa1.MaxLength = 0
		Me.txt_marumeketa1.Name = "txt_marumeketa1"
		Me.txt_marumeketa1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_marumeketa1.Size = New System.Drawing.Size(28, 22)
		Me.txt_marumeketa1.TabIndex = 83
		Me.txt_marumeketa1.TabStop = False
		'
		'txt_marumeketa
		'
		Me.txt_marumeketa.AcceptsReturn = True
		Me.txt_marumeketa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_marumeketa.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_marumeketa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_marumeketa.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_marumeketa.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_marumeketa.Location = New System.Drawing.Point(450, 52)
		Me.txt_marumeketa.MaxLength = 0
		Me.txt_marumeketa.Name = "txt_marumeketa"
		Me.txt_marumeketa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_marumeketa.Size = New System.Drawing.Size(28, 22)
		Me.txt_marumeketa.TabIndex = 82
		Me.txt_marumeketa.TabStop = False
		'
		'txt_Tax_marume
		'
		Me.txt_Tax_marume.AcceptsReturn = True
		Me.txt_Tax_marume.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_Tax_marume.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_Tax_marume.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_Tax_marume.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_Tax_marume.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_Tax_marume.Location = New System.Drawing.Point(336, 52)
		Me.txt_Tax_marume.MaxLength = 0
		Me.txt_Tax_marume.Name = "txt_Tax_marume"
		Me.txt_Tax_marume.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_Tax_marume.Size = New System.Drawing.Size(106, 22)
		Me.txt_Tax_marume.TabIndex = 81
		Me.txt_Tax_marume.TabStop = False
		'
		'txt_div_tax
		'
		Me.txt_div_tax.AcceptsReturn = True
		Me.txt_div_tax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_div_tax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_div_tax.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_div_tax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_div_tax.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_div_tax.Location = New System.Drawing.Point(501, 52)
		Me.txt_div_tax.MaxLength = 0
		Me.txt_div_tax.Name = "txt_div_tax"
		Me.txt_div_tax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_div_tax.Size = New System.Drawing.Size(28, 22)
		Me.txt_div_tax.TabIndex = 79
		Me.txt_div_tax.TabStop = False
		'
		'txt_percent
		'
		Me.txt_percent.AcceptsReturn = True
		Me.txt_percent.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_percent.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_percent.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_percent.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_percent.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_percent.Location = New System.Drawing.Point(537, 52)
		Me.txt_percent.MaxLength = 0
		Me.txt_percent.Name = "txt_percent"
		Me.txt_percent.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_percent.Size = New System.Drawing.Size(43, 22)
		Me.txt_percent.TabIndex = 78
		Me.txt_percent.TabStop = False
		'
		'txt_price_unit_freght
		'
		Me.txt_price_unit_freght.AcceptsReturn = True
		Me.txt_price_unit_freght.BackColor = System.Drawing.SystemColors.Window
		Me.txt_price_unit_freght.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_price_unit_freght.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_price_unit_freght.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_price_unit_freght.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_price_unit_freght.Location = New System.Drawing.Point(733, 87)
		Me.txt_price_unit_freght.MaxLength = 8
		Me.txt_price_unit_freght.Name = "txt_price_unit_freght"
		Me.txt_price_unit_freght.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_price_unit_freght.Size = New System.Drawing.Size(103, 22)
		Me.txt_price_unit_freght.TabIndex = 28
		Me.txt_price_unit_freght.Text = "12345.00"
		Me.txt_price_unit_freght.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_money_freight
		'
		Me.txt_money_freight.AcceptsReturn = True
		Me.txt_money_freight.BackColor = System.Drawing.SystemColors.Control
		Me.txt_money_freight.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_money_freight.Enabled = False
		Me.txt_money_freight.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_money_freight.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_money_freight.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_money_freight.Location = New System.Drawing.Point(733, 120)
		Me.txt_money_freight.MaxLength = 0
		Me.txt_money_freight.Name = "txt_money_freight"
		Me.txt_money_freight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_money_freight.Size = New System.Drawing.Size(103, 22)
		Me.txt_money_freight.TabIndex = 29
		Me.txt_money_freight.Text = "123456789"
		Me.txt_money_freight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_rate_tax
		'
		Me.txt_rate_tax.AcceptsReturn = True
		Me.txt_rate_tax.BackColor = System.Drawing.SystemColors.Window
		Me.txt_rate_tax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_rate_tax.Enabled = False
		Me.txt_rate_tax.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_rate_tax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_rate_tax.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_rate_tax.Location = New System.Drawing.Point(546, 123)
		Me.txt_rate_tax.MaxLength = 3
		Me.txt_rate_tax.Name = "txt_rate_tax"
		Me.txt_rate_tax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_rate_tax.Size = New System.Drawing.Size(31, 22)
		Me.txt_rate_tax.TabIndex = 27
		Me.txt_rate_tax.Text = "999"
		Me.txt_rate_tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_tax
		'
		Me.txt_tax.AcceptsReturn = True
		Me.txt_tax.BackColor = System.Drawing.SystemColors.Control
		Me.txt_tax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_tax.Enabled = False
		Me.txt_tax.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_tax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_tax.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_tax.Location = New System.Drawing.Point(339, 123)
		Me.txt_tax.MaxLength = 0
		Me.txt_tax.Name = "txt_tax"
		Me.txt_tax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_tax.Size = New System.Drawing.Size(103, 22)
		Me.txt_tax.TabIndex = 26
		Me.txt_tax.Text = "123456789"
		Me.txt_tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_note
		'
		Me.txt_note.AcceptsReturn = True
		Me.txt_note.BackColor = System.Drawing.SystemColors.Window
		Me.txt_note.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_note.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_note.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me.txt_note.Location = New System.Drawing.Point(339, 221)
		Me.txt_note.MaxLength = 100
		Me.txt_note.Name = "txt_note"
		Me.txt_note.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_note.Size = New System.Drawing.Size(535, 22)
		Me.txt_note.TabIndex = 32
		Me.txt_note.Text = "備考"
		'
		'txt_money_adjustafter
		'
		Me.txt_money_adjustafter.AcceptsReturn = True
		Me.txt_money_adjustafter.BackColor = System.Drawing.SystemColors.Control
		Me.txt_money_adjustafter.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_money_adjustafter.Enabled = False
		Me.txt_money_adjustafter.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_money_adjustafter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_money_adjustafter.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_money_adjustafter.Location = New System.Drawing.Point(733, 192)
		Me.txt_money_adjustafter.MaxLength = 0
		Me.txt_money_adjustafter.Name = "txt_money_adjustafter"
		Me.txt_money_adjustafter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_money_adjustafter.Size = New System.Drawing.Size(103, 22)
		Me.txt_money_adjustafter.TabIndex = 31
		Me.txt_money_adjustafter.Text = "1234567890"
		Me.txt_money_adjustafter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_money_all
		'
		Me.txt_money_all.AcceptsReturn = True
		Me.txt_money_all.BackColor = System.Drawing.SystemColors.Window
		Me.txt_money_all.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_money_all.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_money_all.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_money_all.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_money_all.Location = New System.Drawing.Point(105, 159)
		Me.txt_money_all.MaxLength = 9
		Me.txt_money_all.Name = "txt_money_all"
		Me.txt_money_all.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_money_all.Size = New System.Drawing.Size(103, 22)
		Me.txt_money_all.TabIndex = 30
		Me.txt_money_all.TabStop = False
		Me.txt_money_all.Text = "123456789"
		Me.txt_money_all.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_money_adjust
		'
		Me.txt_money_adjust.AcceptsReturn = True
		Me.txt_money_adjust.BackColor = System.Drawing.SystemColors.Window
		Me.txt_money_adjust.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_money_adjust.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_money_adjust.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_money_adjust.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_money_adjust.Location = New System.Drawing.Point(733, 159)
		Me.txt_money_adjust.MaxLength = 9
		Me.txt_money_adjust.Name = "txt_money_adjust"
		Me.txt_money_adjust.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_money_adjust.Size = New System.Drawing.Size(103, 22)
		Me.txt_money_adjust.TabIndex = 30
		Me.txt_money_adjust.Text = "123456789"
		Me.txt_money_adjust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_weight
		'
		Me.txt_weight.AcceptsReturn = True
		Me.txt_weight.BackColor = System.Drawing.SystemColors.Window
		Me.txt_weight.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_weight.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_weight.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_weight.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_weight.Location = New System.Drawing.Point(105, 54)
		Me.txt_weight.MaxLength = 11
		Me.txt_weight.Name = "txt_weight"
		Me.txt_weight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_weight.Size = New System.Drawing.Size(103, 22)
		Me.txt_weight.TabIndex = 24
		Me.txt_weight.Text = "12345678.00"
		Me.txt_weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_unit_price
		'
		Me.txt_unit_price.AcceptsReturn = True
		Me.txt_unit_price.BackColor = System.Drawing.SystemColors.Window
		Me.txt_unit_price.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_unit_price.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_unit_price.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_unit_price.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_unit_price.Location = New System.Drawing.Point(105, 23)
		Me.txt_unit_price.MaxLength = 8
		Me.txt_unit_price.Name = "txt_unit_price"
		Me.txt_unit_price.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_unit_price.Size = New System.Drawing.Size(103, 22)
		Me.txt_unit_price.TabIndex = 23
		Me.txt_unit_price.Text = "12345.00"
		Me.txt_unit_price.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_money_fraction_adjust
		'
		Me.txt_money_fraction_adjust.AcceptsReturn = True
		Me.txt_money_fraction_adjust.BackColor = System.Drawing.SystemColors.Control
		Me.txt_money_fraction_adjust.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_money_fraction_adjust.Enabled = False
		Me.txt_money_fraction_adjust.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_money_fraction_adjust.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_money_fraction_adjust.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_money_fraction_adjust.Location = New System.Drawing.Point(105, 88)
		Me.txt_money_fraction_adjust.MaxLength = 0
		Me.txt_money_fraction_adjust.Name = "txt_money_fraction_adjust"
		Me.txt_money_fraction_adjust.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_money_fraction_adjust.Size = New System.Drawing.Size(103, 22)
		Me.txt_money_fraction_adjust.TabIndex = 25
		Me.txt_money_fraction_adjust.Text = "123456789"
		Me.txt_money_fraction_adjust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_money
		'
		Me.txt_money.AcceptsReturn = True
		Me.txt_money.BackColor = System.Drawing.SystemColors.Control
		Me.txt_money.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_money.Enabled = False
		Me.txt_money.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_money.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_money.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_money.Location = New System.Drawing.Point(105, 123)
		Me.txt_money.MaxLength = 0
		Me.txt_money.Name = "txt_money"
		Me.txt_money.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_money.Size = New System.Drawing.Size(103, 22)
		Me.txt_money.TabIndex = 25
		Me.txt_money.Text = "123456789"
		Me.txt_money.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label31
		'
		Me.Label31.BackColor = System.Drawing.SystemColors.Control
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Location = New System.Drawing.Point(649, 91)
		Me.Label31.Name = "Label31"
		Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label31.Size = New System.Drawing.Size(82, 19)
		Me.Label31.TabIndex = 67
		Me.Label31.Text = "単位運賃"
		'
		'Label30
		'
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Location = New System.Drawing.Point(844, 93)
		Me.Label30.Name = "Label30"
		Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30.Size = New System.Drawing.Size(47, 19)
		Me.Label30.TabIndex = 66
		Me.Label30.Text = "円/kg"
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(649, 124)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(82, 19)
		Me.Label29.TabIndex = 65
		Me.Label29.Text = "運賃"
		'
		'Label28
		'
		Me.Label28.BackColor = System.Drawing.SystemColors.Control
		Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Location = New System.Drawing.Point(844, 126)
		Me.Label28.Name = "Label28"
		Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label28.Size = New System.Drawing.Size(47, 19)
		Me.Label28.TabIndex = 64
		Me.Label28.Text = "円"
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(582, 126)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(40, 19)
		Me.Label25.TabIndex = 63
		Me.Label25.Text = "％）"
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(495, 126)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(82, 19)
		Me.Label24.TabIndex = 62
		Me.Label24.Text = "（税率"
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(267, 127)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(82, 19)
		Me.Label14.TabIndex = 61
		Me.Label14.Text = "消費税額"
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(450, 132)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(47, 19)
		Me.Label13.TabIndex = 60
		Me.Label13.Text = "円"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(264, 224)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(82, 19)
		Me.Label10.TabIndex = 59
		Me.Label10.Text = "備考"
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(844, 198)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(47, 19)
		Me.Label22.TabIndex = 56
		Me.Label22.Text = "円"
		'
		'Label44
		'
		Me.Label44.BackColor = System.Drawing.SystemColors.Control
		Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label44.Location = New System.Drawing.Point(213, 162)
		Me.Label44.Name = "Label44"
		Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label44.Size = New System.Drawing.Size(40, 19)
		Me.Label44.TabIndex = 55
		Me.Label44.Text = "円"
		'
		'Label38
		'
		Me.Label38.BackColor = System.Drawing.SystemColors.Control
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Location = New System.Drawing.Point(213, 91)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(40, 19)
		Me.Label38.TabIndex = 55
		Me.Label38.Text = "円"
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(213, 129)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(40, 19)
		Me.Label21.TabIndex = 55
		Me.Label21.Text = "円"
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(213, 58)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(47, 19)
		Me.Label20.TabIndex = 54
		Me.Label20.Text = "kg"
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(213, 28)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(47, 19)
		Me.Label17.TabIndex = 53
		Me.Label17.Text = "円/kg"
		'
		'Label43
		'
		Me.Label43.BackColor = System.Drawing.SystemColors.Control
		Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Location = New System.Drawing.Point(22, 162)
		Me.Label43.Name = "Label43"
		Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label43.Size = New System.Drawing.Size(67, 19)
		Me.Label43.TabIndex = 50
		Me.Label43.Text = "総売額"
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(844, 165)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(47, 19)
		Me.Label16.TabIndex = 52
		Me.Label16.Text = "円 )"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(646, 195)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(87, 19)
		Me.Label15.TabIndex = 51
		Me.Label15.Text = "調整後金額"
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(631, 163)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(82, 19)
		Me.Label12.TabIndex = 50
		Me.Label12.Text = "（調整額"
		'
		'Label37
		'
		Me.Label37.BackColor = System.Drawing.SystemColors.Control
		Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label37.Location = New System.Drawing.Point(9, 91)
		Me.Label37.Name = "Label37"
		Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label37.Size = New System.Drawing.Size(103, 19)
		Me.Label37.TabIndex = 49
		Me.Label37.Text = "端数調整額"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(30, 27)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(82, 19)
		Me.Label5.TabIndex = 49
		Me.Label5.Text = "単価"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(30, 59)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(82, 19)
		Me.Label7.TabIndex = 48
		Me.Label7.Text = "重量"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(30, 127)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(82, 19)
		Me.Label8.TabIndex = 47
		Me.Label8.Text = "金額"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.Frame6)
		Me.Frame4.Controls.Add(Me.fra_dts2)
		Me.Frame4.Controls.Add(Me.fra_dts)
		Me.Frame4.Controls.Add(Me.txt_changed)
		Me.Frame4.Controls.Add(Me.txt_subselectedSale)
		Me.Frame4.Controls.Add(Me.txt_subselectedShip)
		Me.Frame4.Controls.Add(Me.txt_no_sale)
		Me.Frame4.Controls.Add(Me.cmd_ship_history)
		Me.Frame4.Controls.Add(Me.cmd_sale_history)
		Me.Frame4.Controls.Add(Me.Label9)
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(3, 65)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(493, 270)
		Me.Frame4.TabIndex = 42
		Me.Frame4.TabStop = False
		'
		'txt_product_search
		'
		Me.txt_product_search.AcceptsReturn = True
		Me.txt_product_search.BackColor = System.Drawing.SystemColors.Window
		Me.txt_product_search.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_product_search.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_product_search.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_product_search.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_product_search.Location = New System.Drawing.Point(66, 90)
		Me.txt_product_search.MaxLength = 5
		Me.txt_product_search.Name = "txt_product_search"
		Me.txt_product_search.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_product_search.Size = New System.Drawing.Size(49, 22)
		Me.txt_product_search.TabIndex = 85
		Me.txt_product_search.Text = "99999"
		Me.txt_product_search.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmb_product_search
		'
		Me.cmb_product_search.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_product_search.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_product_search.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_product_search.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmb_product_search.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_product_search.Location = New System.Drawing.Point(120, 90)
		Me.cmb_product_search.Name = "cmb_product_search"
		Me.cmb_product_search.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_product_search.Size = New System.Drawing.Size(187, 23)
		Me.cmb_product_search.TabIndex = 86
		'
		'cmb_derivery_search
		'
		Me.cmb_derivery_search.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_derivery_search.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_derivery_search.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_derivery_search.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmb_derivery_search.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_derivery_search.Location = New System.Drawing.Point(120, 52)
		Me.cmb_derivery_search.Name = "cmb_derivery_search"
		Me.cmb_derivery_search.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_derivery_search.Size = New System.Drawing.Size(354, 23)
		Me.cmb_derivery_search.TabIndex = 84
		'
		'txt_derivery_search
		'
		Me.txt_derivery_search.AcceptsReturn = True
		Me.txt_derivery_search.BackColor = System.Drawing.SystemColors.Window
		Me.txt_derivery_search.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_derivery_search.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_derivery_search.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_derivery_search.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_derivery_search.Location = New System.Drawing.Point(66, 53)
		Me.txt_derivery_search.MaxLength = 5
		Me.txt_derivery_search.Name = "txt_derivery_search"
		Me.txt_derivery_search.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_derivery_search.Size = New System.Drawing.Size(49, 22)
		Me.txt_derivery_search.TabIndex = 83
		Me.txt_derivery_search.Text = "99999"
		Me.txt_derivery_search.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmb_customer_search
		'
		Me.cmb_customer_search.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_customer_search.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_customer_search.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_customer_search.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmb_customer_search.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_customer_search.Location = New System.Drawing.Point(120, 17)
		Me.cmb_customer_search.Name = "cmb_customer_search"
		Me.cmb_customer_search.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_customer_search.Size = New System.Drawing.Size(354, 23)
		Me.cmb_customer_search.TabIndex = 82
		'
		'txt_customer_search
		'
		Me.txt_customer_search.AcceptsReturn = True
		Me.txt_customer_search.BackColor = System.Drawing.SystemColors.Window
		Me.txt_customer_search.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_customer_search.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_customer_search.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_customer_search.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_customer_search.Location = New System.Drawing.Point(66, 17)
		Me.txt_customer_search.MaxLength = 5
		Me.txt_customer_search.Name = "txt_customer_search"
		Me.txt_customer_search.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_customer_search.Size = New System.Drawing.Size(49, 22)
		Me.txt_customer_search.TabIndex = 81
		Me.txt_customer_search.Text = "99999"
		Me.txt_customer_search.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label45
		'
		Me.Label45.BackColor = System.Drawing.SystemColors.Control
		Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label45.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label45.Location = New System.Drawing.Point(6, 93)
		Me.Label45.Name = "Label45"
		Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label45.Size = New System.Drawing.Size(82, 19)
		Me.Label45.TabIndex = 89
		Me.Label45.Text = "製品"
		'
		'Label46
		'
		Me.Label46.BackColor = System.Drawing.SystemColors.Control
		Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label46.Location = New System.Drawing.Point(6, 54)
		Me.Label46.Name = "Label46"
		Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label46.Size = New System.Drawing.Size(82, 19)
		Me.Label46.TabIndex = 88
		Me.Label46.Text = "納品先"
		'
		'Label47
		'
		Me.Label47.BackColor = System.Drawing.SystemColors.Control
		Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label47.Location = New System.Drawing.Point(6, 19)
		Me.Label47.Name = "Label47"
		Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label47.Size = New System.Drawing.Size(82, 19)
		Me.Label47.TabIndex = 87
		Me.Label47.Text = "得意先"
		'
		'fra_dts2
		'
		Me.fra_dts2.BackColor = System.Drawing.SystemColors.Control
		Me.fra_dts2.Controls.Add(Me.Label23)
		Me.fra_dts2.Controls.Add(Me.txt_dt_ship_product)
		Me.fra_dts2.Controls.Add(Me.txt_dts_day2)
		Me.fra_dts2.Controls.Add(Me.txt_dts_month2)
		Me.fra_dts2.Controls.Add(Me.txt_dts_year2)
		Me.fra_dts2.Controls.Add(Me.Label26)
		Me.fra_dts2.Controls.Add(Me.Label27)
		Me.fra_dts2.Controls.Add(Me.Label32)
		Me.fra_dts2.Controls.Add(Me.Label33)
		Me.fra_dts2.Controls.Add(Me.txt_div_sale)
		Me.fra_dts2.Controls.Add(Me.cmb_div_sale)
		Me.fra_dts2.Cursor = System.Windows.Forms.Cursors.Default
		Me.fra_dts2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.fra_dts2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fra_dts2.Location = New System.Drawing.Point(6, 8)
		Me.fra_dts2.Name = "fra_dts2"
		Me.fra_dts2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fra_dts2.Size = New System.Drawing.Size(480, 69)
		Me.fra_dts2.TabIndex = 15
		Me.fra_dts2.TabStop = False
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(7, 43)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(82, 19)
		Me.Label23.TabIndex = 57
		Me.Label23.Text = "売上区分"
		'
		'txt_dt_ship_product
		'
		Me.txt_dt_ship_product.AcceptsReturn = True
		Me.txt_dt_ship_product.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_dt_ship_product.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dt_ship_product.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dt_ship_product.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dt_ship_product.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dt_ship_product.Location = New System.Drawing.Point(261, 12)
		Me.txt_dt_ship_product.MaxLength = 0
		Me.txt_dt_ship_product.Name = "txt_dt_ship_product"
		Me.txt_dt_ship_product.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dt_ship_product.Size = New System.Drawing.Size(91, 22)
		Me.txt_dt_ship_product.TabIndex = 91
		Me.txt_dt_ship_product.TabStop = False
		Me.txt_dt_ship_product.Text = "txt_dt_ship_product"
		'
		'txt_dts_day2
		'
		Me.txt_dts_day2.AcceptsReturn = True
		Me.txt_dts_day2.BackColor = System.Drawing.SystemColors.Window
		Me.txt_dts_day2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_day2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_day2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_day2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dts_day2.Location = New System.Drawing.Point(216, 13)
		Me.txt_dts_day2.MaxLength = 2
		Me.txt_dts_day2.Name = "txt_dts_day2"
		Me.txt_dts_day2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_day2.Size = New System.Drawing.Size(25, 22)
		Me.txt_dts_day2.TabIndex = 17
		Me.txt_dts_day2.Text = "99"
		Me.txt_dts_day2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_dts_month2
		'
		Me.txt_dts_month2.AcceptsReturn = True
		Me.txt_dts_month2.BackColor = System.Drawing.SystemColors.Window
		Me.txt_dts_month2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_month2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_month2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_month2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dts_month2.Location = New System.Drawing.Point(162, 13)
		Me.txt_dts_month2.MaxLength = 2
		Me.txt_dts_month2.Name = "txt_dts_month2"
		Me.txt_dts_month2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_month2.Size = New System.Drawing.Size(25, 22)
		Me.txt_dts_month2.TabIndex = 16
		Me.txt_dts_month2.Text = "99"
		Me.txt_dts_month2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_dts_year2
		'
		Me.txt_dts_year2.AcceptsReturn = True
		Me.txt_dts_year2.BackColor = System.Drawing.SystemColors.Window
		Me.txt_dts_year2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_year2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_year2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_year2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dts_year2.Location = New System.Drawing.Point(96, 13)
		Me.txt_dts_year2.MaxLength = 4
		Me.txt_dts_year2.Name = "txt_dts_year2"
		Me.txt_dts_year2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_year2.Size = New System.Drawing.Size(43, 22)
		Me.txt_dts_year2.TabIndex = 15
		Me.txt_dts_year2.Text = "9999"
		Me.txt_dts_year2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(9, 15)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(73, 19)
		Me.Label26.TabIndex = 95
		Me.Label26.Text = "到着日"
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(243, 18)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(19, 19)
		Me.Label27.TabIndex = 94
		Me.Label27.Text = "日"
		'
		'Label32
		'
		Me.Label32.BackColor = System.Drawing.SystemColors.Control
		Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label32.Location = New System.Drawing.Point(189, 19)
		Me.Label32.Name = "Label32"
		Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label32.Size = New System.Drawing.Size(19, 19)
		Me.Label32.TabIndex = 93
		Me.Label32.Text = "月"
		'
		'Label33
		'
		Me.Label33.BackColor = System.Drawing.SystemColors.Control
		Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label33.Location = New System.Drawing.Point(138, 18)
		Me.Label33.Name = "Label33"
		Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label33.Size = New System.Drawing.Size(19, 19)
		Me.Label33.TabIndex = 92
		Me.Label33.Text = "年"
		'
		'txt_div_sale
		'
		Me.txt_div_sale.AcceptsReturn = True
		Me.txt_div_sale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_div_sale.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_div_sale.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_div_sale.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_div_sale.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_div_sale.Location = New System.Drawing.Point(242, 39)
		Me.txt_div_sale.MaxLength = 0
		Me.txt_div_sale.Name = "txt_div_sale"
		Me.txt_div_sale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_div_sale.Size = New System.Drawing.Size(16, 22)
		Me.txt_div_sale.TabIndex = 7
		Me.txt_div_sale.TabStop = False
		'
		'cmb_div_sale
		'
		Me.cmb_div_sale.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_div_sale.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_div_sale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_div_sale.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmb_div_sale.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_div_sale.Location = New System.Drawing.Point(94, 40)
		Me.cmb_div_sale.Name = "cmb_div_sale"
		Me.cmb_div_sale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_div_sale.Size = New System.Drawing.Size(142, 23)
		Me.cmb_div_sale.TabIndex = 6
		'
		'fra_dts
		'
		Me.fra_dts.BackColor = System.Drawing.SystemColors.Control
		Me.fra_dts.Controls.Add(Me.txt_dts_year)
		Me.fra_dts.Controls.Add(Me.txt_dts_month)
		Me.fra_dts.Controls.Add(Me.txt_dts_day)
		Me.fra_dts.Controls.Add(Me.txt_dt_sale)
		Me.fra_dts.Controls.Add(Me.Label6)
		Me.fra_dts.Controls.Add(Me.Label2)
		Me.fra_dts.Controls.Add(Me.Label3)
		Me.fra_dts.Controls.Add(Me.Label4)
		Me.fra_dts.Cursor = System.Windows.Forms.Cursors.Default
		Me.fra_dts.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.fra_dts.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fra_dts.Location = New System.Drawing.Point(10, 8)
		Me.fra_dts.Name = "fra_dts"
		Me.fra_dts.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fra_dts.Size = New System.Drawing.Size(358, 40)
		Me.fra_dts.TabIndex = 5
		Me.fra_dts.TabStop = False
		'
		'txt_dts_year
		'
		Me.txt_dts_year.AcceptsReturn = True
		Me.txt_dts_year.BackColor = System.Drawing.SystemColors.Window
		Me.txt_dts_year.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_year.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_year.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_year.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dts_year.Location = New System.Drawing.Point(93, 12)
		Me.txt_dts_year.MaxLength = 4
		Me.txt_dts_year.Name = "txt_dts_year"
		Me.txt_dts_year.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_year.Size = New System.Drawing.Size(43, 22)
		Me.txt_dts_year.TabIndex = 0
		Me.txt_dts_year.Text = "9999"
		Me.txt_dts_year.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_dts_month
		'
		Me.txt_dts_month.AcceptsReturn = True
		Me.txt_dts_month.BackColor = System.Drawing.SystemColors.Window
		Me.txt_dts_month.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_month.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_month.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_month.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dts_month.Location = New System.Drawing.Point(159, 12)
		Me.txt_dts_month.MaxLength = 2
		Me.txt_dts_month.Name = "txt_dts_month"
		Me.txt_dts_month.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_month.Size = New System.Drawing.Size(25, 22)
		Me.txt_dts_month.TabIndex = 1
		Me.txt_dts_month.Text = "99"
		Me.txt_dts_month.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_dts_day
		'
		Me.txt_dts_day.AcceptsReturn = True
		Me.txt_dts_day.BackColor = System.Drawing.SystemColors.Window
		Me.txt_dts_day.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_day.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_day.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_day.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dts_day.Location = New System.Drawing.Point(213, 12)
		Me.txt_dts_day.MaxLength = 2
		Me.txt_dts_day.Name = "txt_dts_day"
		Me.txt_dts_day.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_day.Size = New System.Drawing.Size(25, 22)
		Me.txt_dts_day.TabIndex = 2
		Me.txt_dts_day.Text = "99"
		Me.txt_dts_day.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_dt_sale
		'
		Me.txt_dt_sale.AcceptsReturn = True
		Me.txt_dt_sale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_dt_sale.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dt_sale.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dt_sale.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dt_sale.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dt_sale.Location = New System.Drawing.Point(261, 12)
		Me.txt_dt_sale.MaxLength = 0
		Me.txt_dt_sale.Name = "txt_dt_sale"
		Me.txt_dt_sale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dt_sale.Size = New System.Drawing.Size(85, 22)
		Me.txt_dt_sale.TabIndex = 3
		Me.txt_dt_sale.TabStop = False
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(6, 14)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(82, 19)
		Me.Label6.TabIndex = 89
		Me.Label6.Text = "売上日付"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(135, 17)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(19, 19)
		Me.Label2.TabIndex = 88
		Me.Label2.Text = "年"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(186, 17)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(19, 19)
		Me.Label3.TabIndex = 87
		Me.Label3.Text = "月"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(240, 17)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(19, 19)
		Me.Label4.TabIndex = 86
		Me.Label4.Text = "日"
		'
		'txt_changed
		'
		Me.txt_changed.AcceptsReturn = True
		Me.txt_changed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_changed.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_changed.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_changed.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_changed.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_changed.Location = New System.Drawing.Point(198, 228)
		Me.txt_changed.MaxLength = 0
		Me.txt_changed.Name = "txt_changed"
		Me.txt_changed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_changed.Size = New System.Drawing.Size(28, 22)
		Me.txt_changed.TabIndex = 76
		Me.txt_changed.TabStop = False
		Me.txt_changed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_subselectedSale
		'
		Me.txt_subselectedSale.AcceptsReturn = True
		Me.txt_subselectedSale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_subselectedSale.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_subselectedSale.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_subselectedSale.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_subselectedSale.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_subselectedSale.Location = New System.Drawing.Point(232, 228)
		Me.txt_subselectedSale.MaxLength = 0
		Me.txt_subselectedSale.Name = "txt_subselectedSale"
		Me.txt_subselectedSale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_subselectedSale.Size = New System.Drawing.Size(16, 22)
		Me.txt_subselectedSale.TabIndex = 71
		Me.txt_subselectedSale.TabStop = False
		'
		'txt_subselectedShip
		'
		Me.txt_subselectedShip.AcceptsReturn = True
		Me.txt_subselectedShip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_subselectedShip.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_subselectedShip.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_subselectedShip.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_subselectedShip.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_subselectedShip.Location = New System.Drawing.Point(352, 231)
		Me.txt_subselectedShip.MaxLength = 0
		Me.txt_subselectedShip.Name = "txt_subselectedShip"
		Me.txt_subselectedShip.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_subselectedShip.Size = New System.Drawing.Size(16, 22)
		Me.txt_subselectedShip.TabIndex = 70
		Me.txt_subselectedShip.TabStop = False
		'
		'txt_no_sale
		'
		Me.txt_no_sale.AcceptsReturn = True
		Me.txt_no_sale.BackColor = System.Drawing.SystemColors.Window
		Me.txt_no_sale.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_no_sale.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_no_sale.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_no_sale.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_no_sale.Location = New System.Drawing.Point(86, 27)
		Me.txt_no_sale.MaxLength = 10
		Me.txt_no_sale.Name = "txt_no_sale"
		Me.txt_no_sale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_no_sale.Size = New System.Drawing.Size(94, 22)
		Me.txt_no_sale.TabIndex = 4
		Me.txt_no_sale.Text = "9999999999"
		Me.txt_no_sale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmd_ship_history
		'
		Me.cmd_ship_history.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_ship_history.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_ship_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_ship_history.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_ship_history.Location = New System.Drawing.Point(373, 225)
		Me.cmd_ship_history.Name = "cmd_ship_history"
		Me.cmd_ship_history.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_ship_history.Size = New System.Drawing.Size(79, 37)
		Me.cmd_ship_history.TabIndex = 21
		Me.cmd_ship_history.TabStop = False
		Me.cmd_ship_history.Text = "出荷記録検索"
		Me.cmd_ship_history.UseVisualStyleBackColor = False
		'
		'cmd_sale_history
		'
		Me.cmd_sale_history.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_sale_history.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_sale_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_sale_history.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_sale_history.Location = New System.Drawing.Point(253, 225)
		Me.cmd_sale_history.Name = "cmd_sale_history"
		Me.cmd_sale_history.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_sale_history.Size = New System.Drawing.Size(79, 37)
		Me.cmd_sale_history.TabIndex = 20
		Me.cmd_sale_history.TabStop = False
		Me.cmd_sale_history.Text = "売上記録検索"
		Me.cmd_sale_history.UseVisualStyleBackColor = False
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(10, 30)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(82, 19)
		Me.Label9.TabIndex = 58
		Me.Label9.Text = "売上登録No"
		Me.Label9.Visible = False
		'
		'txt_no_ship_product
		'
		Me.txt_no_ship_product.AcceptsReturn = True
		Me.txt_no_ship_product.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_no_ship_product.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_no_ship_product.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_no_ship_product.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_no_ship_product.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_no_ship_product.Location = New System.Drawing.Point(223, 208)
		Me.txt_no_ship_product.MaxLength = 0
		Me.txt_no_ship_product.Name = "txt_no_ship_product"
		Me.txt_no_ship_product.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_no_ship_product.Size = New System.Drawing.Size(31, 22)
		Me.txt_no_ship_product.TabIndex = 80
		Me.txt_no_ship_product.TabStop = False
		Me.txt_no_ship_product.Text = "txt_no_ship_product"
		'
		'cmb_gread
		'
		Me.cmb_gread.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_gread.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_gread.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_gread.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmb_gread.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_gread.Location = New System.Drawing.Point(106, 164)
		Me.cmb_gread.Name = "cmb_gread"
		Me.cmb_gread.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_gread.Size = New System.Drawing.Size(142, 23)
		Me.cmb_gread.TabIndex = 14
		'
		'txt_product
		'
		Me.txt_product.AcceptsReturn = True
		Me.txt_product.BackColor = System.Drawing.SystemColors.Window
		Me.txt_product.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_product.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_product.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_product.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_product.Location = New System.Drawing.Point(71, 130)
		Me.txt_product.MaxLength = 5
		Me.txt_product.Name = "txt_product"
		Me.txt_product.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_product.Size = New System.Drawing.Size(49, 22)
		Me.txt_product.TabIndex = 12
		Me.txt_product.Text = "99999"
		Me.txt_product.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmb_product
		'
		Me.cmb_product.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_product.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_product.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_product.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmb_product.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_product.Location = New System.Drawing.Point(125, 130)
		Me.cmb_product.Name = "cmb_product"
		Me.cmb_product.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_product.Size = New System.Drawing.Size(187, 23)
		Me.cmb_product.TabIndex = 13
		'
		'txt_cdGread
		'
		Me.txt_cdGread.AcceptsReturn = True
		Me.txt_cdGread.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_cdGread.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cdGread.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_cdGread.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cdGread.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_cdGread.Location = New System.Drawing.Point(253, 167)
		Me.txt_cdGread.MaxLength = 0
		Me.txt_cdGread.Name = "txt_cdGread"
		Me.txt_cdGread.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cdGread.Size = New System.Drawing.Size(19, 22)
		Me.txt_cdGread.TabIndex = 19
		Me.txt_cdGread.TabStop = False
		'
		'cmb_derivery
		'
		Me.cmb_derivery.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_derivery.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_derivery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_derivery.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmb_derivery.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_derivery.Location = New System.Drawing.Point(125, 94)
		Me.cmb_derivery.Name = "cmb_derivery"
		Me.cmb_derivery.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_derivery.Size = New System.Drawing.Size(369, 23)
		Me.cmb_derivery.TabIndex = 11
		'
		'txt_derivery
		'
		Me.txt_derivery.AcceptsReturn = True
		Me.txt_derivery.BackColor = System.Drawing.SystemColors.Window
		Me.txt_derivery.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_derivery.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_derivery.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_derivery.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_derivery.Location = New System.Drawing.Point(71, 95)
		Me.txt_derivery.MaxLength = 5
		Me.txt_derivery.Name = "txt_derivery"
		Me.txt_derivery.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_derivery.Size = New System.Drawing.Size(49, 22)
		Me.txt_derivery.TabIndex = 10
		Me.txt_derivery.Text = "99999"
		Me.txt_derivery.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmb_customer
		'
		Me.cmb_customer.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_customer.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_customer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_customer.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmb_customer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_customer.Location = New System.Drawing.Point(125, 61)
		Me.cmb_customer.Name = "cmb_customer"
		Me.cmb_customer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_customer.Size = New System.Drawing.Size(369, 23)
		Me.cmb_customer.TabIndex = 9
		'
		'txt_customer
		'
		Me.txt_customer.AcceptsReturn = True
		Me.txt_customer.BackColor = System.Drawing.SystemColors.Window
		Me.txt_customer.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_customer.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_customer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_customer.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_customer.Location = New System.Drawing.Point(71, 61)
		Me.txt_customer.MaxLength = 5
		Me.txt_customer.Name = "txt_customer"
		Me.txt_customer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_customer.Size = New System.Drawing.Size(49, 22)
		Me.txt_customer.TabIndex = 8
		Me.txt_customer.Text = "99999"
		Me.txt_customer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_moist
		'
		Me.txt_moist.AcceptsReturn = True
		Me.txt_moist.BackColor = System.Drawing.SystemColors.Window
		Me.txt_moist.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_moist.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_moist.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_moist.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_moist.Location = New System.Drawing.Point(106, 205)
		Me.txt_moist.MaxLength = 5
		Me.txt_moist.Name = "txt_moist"
		Me.txt_moist.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_moist.Size = New System.Drawing.Size(91, 22)
		Me.txt_moist.TabIndex = 18
		Me.txt_moist.Text = "9999999999"
		Me.txt_moist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmd_kaishi
		'
		Me.cmd_kaishi.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_kaishi.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_kaishi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmd_kaishi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_kaishi.Location = New System.Drawing.Point(405, 204)
		Me.cmd_kaishi.Name = "cmd_kaishi"
		Me.cmd_kaishi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_kaishi.Size = New System.Drawing.Size(79, 37)
		Me.cmd_kaishi.TabIndex = 22
		Me.cmd_kaishi.TabStop = False
		Me.cmd_kaishi.Text = "入力開始"
		Me.cmd_kaishi.UseVisualStyleBackColor = False
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(19, 170)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(82, 19)
		Me.Label11.TabIndex = 46
		Me.Label11.Text = "タイプ"
		'
		'Label36
		'
		Me.Label36.BackColor = System.Drawing.SystemColors.Control
		Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label36.Location = New System.Drawing.Point(15, 133)
		Me.Label36.Name = "Label36"
		Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label36.Size = New System.Drawing.Size(82, 19)
		Me.Label36.TabIndex = 72
		Me.Label36.Text = "製品"
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(15, 96)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(82, 19)
		Me.Label19.TabIndex = 45
		Me.Label19.Text = "納品先"
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(15, 63)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(82, 19)
		Me.Label18.TabIndex = 44
		Me.Label18.Text = "得意先"
		'
		'Label35
		'
		Me.Label35.BackColor = System.Drawing.SystemColors.Control
		Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label35.Location = New System.Drawing.Point(19, 208)
		Me.Label35.Name = "Label35"
		Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label35.Size = New System.Drawing.Size(157, 19)
		Me.Label35.TabIndex = 77
		Me.Label35.Text = "水分No"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txt_no_moist)
		Me.Frame1.Controls.Add(Me.txt_no_moistslc)
		Me.Frame1.Controls.Add(Me.Label34)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(3, 3)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(502, 61)
		Me.Frame1.TabIndex = 5
		Me.Frame1.TabStop = False
		'
		'txt_no_moist
		'
		Me.txt_no_moist.AcceptsReturn = True
		Me.txt_no_moist.BackColor = System.Drawing.Color.White
		Me.txt_no_moist.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_no_moist.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_no_moist.ForeColor = System.Drawing.Color.Red
		Me.txt_no_moist.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_no_moist.Location = New System.Drawing.Point(87, 117)
		Me.txt_no_moist.MaxLength = 10
		Me.txt_no_moist.Name = "txt_no_moist"
		Me.txt_no_moist.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_no_moist.Size = New System.Drawing.Size(91, 22)
		Me.txt_no_moist.TabIndex = 74
		Me.txt_no_moist.Text = "9999999999"
		Me.txt_no_moist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_no_moistslc
		'
		Me.txt_no_moistslc.AcceptsReturn = True
		Me.txt_no_moistslc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_no_moistslc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_no_moistslc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_no_moistslc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_no_moistslc.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_no_moistslc.Location = New System.Drawing.Point(195, 117)
		Me.txt_no_moistslc.MaxLength = 0
		Me.txt_no_moistslc.Name = "txt_no_moistslc"
		Me.txt_no_moistslc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_no_moistslc.Size = New System.Drawing.Size(28, 22)
		Me.txt_no_moistslc.TabIndex = 73
		Me.txt_no_moistslc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txt_no_moistslc.Visible = False
		'
		'Label34
		'
		Me.Label34.BackColor = System.Drawing.SystemColors.Control
		Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label34.Location = New System.Drawing.Point(0, 120)
		Me.Label34.Name = "Label34"
		Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label34.Size = New System.Drawing.Size(157, 19)
		Me.Label34.TabIndex = 75
		Me.Label34.Text = "水分No"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(6, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(487, 43)
		Me.Label1.TabIndex = 40
		Me.Label1.Text = "製品売上入力"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'txt_fsc
		'
		Me.txt_fsc.AcceptsReturn = True
		Me.txt_fsc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_fsc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_fsc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_fsc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_fsc.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_fsc.Location = New System.Drawing.Point(316, 205)
		Me.txt_fsc.MaxLength = 0
		Me.txt_fsc.Name = "txt_fsc"
		Me.txt_fsc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_fsc.Size = New System.Drawing.Size(31, 22)
		Me.txt_fsc.TabIndex = 80
		Me.txt_fsc.TabStop = False
		Me.txt_fsc.Text = "txt_fsc"
		'
		'txt_name_fsc
		'
		Me.txt_name_fsc.AcceptsReturn = True
		Me.txt_name_fsc.BackColor = System.Drawing.SystemColors.Control
		Me.txt_name_fsc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_name_fsc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_name_fsc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_name_fsc.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_name_fsc.Location = New System.Drawing.Point(269, 205)
		Me.txt_name_fsc.MaxLength = 5
		Me.txt_name_fsc.Name = "txt_name_fsc"
		Me.txt_name_fsc.ReadOnly = True
		Me.txt_name_fsc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_name_fsc.Size = New System.Drawing.Size(41, 22)
		Me.txt_name_fsc.TabIndex = 18
		Me.txt_name_fsc.TabStop = False
		Me.txt_name_fsc.Text = "FSC"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.txt_fsc)
		Me.GroupBox1.Controls.Add(Me.txt_no_ship_product)
		Me.GroupBox1.Controls.Add(Me.cmb_gread)
		Me.GroupBox1.Controls.Add(Me.txt_product)
		Me.GroupBox1.Controls.Add(Me.cmb_product)
		Me.GroupBox1.Controls.Add(Me.txt_cdGread)
		Me.GroupBox1.Controls.Add(Me.cmb_derivery)
		Me.GroupBox1.Controls.Add(Me.txt_derivery)
		Me.GroupBox1.Controls.Add(Me.cmb_customer)
		Me.GroupBox1.Controls.Add(Me.txt_customer)
		Me.GroupBox1.Controls.Add(Me.txt_name_fsc)
		Me.GroupBox1.Controls.Add(Me.txt_moist)
		Me.GroupBox1.Controls.Add(Me.cmd_kaishi)
		Me.GroupBox1.Controls.Add(Me.Label11)
		Me.GroupBox1.Controls.Add(Me.Label36)
		Me.GroupBox1.Controls.Add(Me.Label19)
		Me.GroupBox1.Controls.Add(Me.Label18)
		Me.GroupBox1.Controls.Add(Me.Label35)
		Me.GroupBox1.Location = New System.Drawing.Point(501, 65)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(511, 270)
		Me.GroupBox1.TabIndex = 90
		Me.GroupBox1.TabStop = False
		'
		'Frame6
		'
		Me.Frame6.Controls.Add(Me.txt_product_search)
		Me.Frame6.Controls.Add(Me.txt_customer_search)
		Me.Frame6.Controls.Add(Me.cmb_product_search)
		Me.Frame6.Controls.Add(Me.cmb_customer_search)
		Me.Frame6.Controls.Add(Me.cmb_derivery_search)
		Me.Frame6.Controls.Add(Me.txt_derivery_search)
		Me.Frame6.Controls.Add(Me.Label45)
		Me.Frame6.Controls.Add(Me.Label47)
		Me.Frame6.Controls.Add(Me.Label46)
		Me.Frame6.Location = New System.Drawing.Point(6, 83)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Size = New System.Drawing.Size(480, 123)
		Me.Frame6.TabIndex = 90
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "検索条件"
		'
		'NSF0070MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(1014, 663)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame5)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(-92, 25)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "NSF0070MainForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "製品売上入力[NSP0070]"
		Me.Frame3.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame5.ResumeLayout(False)
		Me.Frame5.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.fra_dts2.ResumeLayout(False)
		Me.fra_dts2.PerformLayout()
		Me.fra_dts.ResumeLayout(False)
		Me.fra_dts.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.Frame6.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class

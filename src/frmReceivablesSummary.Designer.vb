<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceivablesSummary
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReceivablesSummary))
        Me.dgvData1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCust = New System.Windows.Forms.TextBox()
        Me.txtSalesItem = New System.Windows.Forms.TextBox()
        Me.btnComments = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtQamt = New System.Windows.Forms.TextBox()
        Me.txtQdoc = New System.Windows.Forms.TextBox()
        Me.txtQref = New System.Windows.Forms.TextBox()
        Me.txtQStatus = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtDOdoc = New System.Windows.Forms.TextBox()
        Me.txtDOref = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbxDelivered = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPOdoc = New System.Windows.Forms.TextBox()
        Me.txtPOref = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPayamt = New System.Windows.Forms.TextBox()
        Me.txtPayref = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtINamt = New System.Windows.Forms.TextBox()
        Me.txtINdoc = New System.Windows.Forms.TextBox()
        Me.txtINref = New System.Windows.Forms.TextBox()
        Me.txtPayStatus = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSalesPerson = New System.Windows.Forms.TextBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnViewEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.cbxSalesStatus = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtQdate = New System.Windows.Forms.TextBox()
        Me.txtQexpiry = New System.Windows.Forms.TextBox()
        Me.txtPOdate = New System.Windows.Forms.TextBox()
        Me.txtDOdate = New System.Windows.Forms.TextBox()
        Me.txtPayDueBy = New System.Windows.Forms.TextBox()
        Me.txtINdate = New System.Windows.Forms.TextBox()
        Me.txtPayRx = New System.Windows.Forms.TextBox()
        Me.cbxInvoiced = New System.Windows.Forms.CheckBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtnCustomers = New System.Windows.Forms.RadioButton()
        Me.rbtnSales = New System.Windows.Forms.RadioButton()
        Me.txtDeliveyByDate = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.dgvData1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvData1
        '
        Me.dgvData1.AllowUserToAddRows = False
        Me.dgvData1.AllowUserToResizeRows = False
        Me.dgvData1.Anchor = System.Windows.Forms.AnchorStyles.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvData1.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvData1.Location = New System.Drawing.Point(12, 103)
        Me.dgvData1.MultiSelect = False
        Me.dgvData1.Name = "dgvData1"
        Me.dgvData1.ReadOnly = True
        Me.dgvData1.RowHeadersVisible = False
        Me.dgvData1.RowTemplate.Height = 28
        Me.dgvData1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvData1.Size = New System.Drawing.Size(452, 474)
        Me.dgvData1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(473, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 20)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "Customer"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(473, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Sales item"
        '
        'txtCust
        '
        Me.txtCust.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtCust.Location = New System.Drawing.Point(580, 119)
        Me.txtCust.Name = "txtCust"
        Me.txtCust.ReadOnly = True
        Me.txtCust.Size = New System.Drawing.Size(546, 26)
        Me.txtCust.TabIndex = 80
        '
        'txtSalesItem
        '
        Me.txtSalesItem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSalesItem.Location = New System.Drawing.Point(580, 46)
        Me.txtSalesItem.Multiline = True
        Me.txtSalesItem.Name = "txtSalesItem"
        Me.txtSalesItem.ReadOnly = True
        Me.txtSalesItem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSalesItem.Size = New System.Drawing.Size(546, 67)
        Me.txtSalesItem.TabIndex = 79
        '
        'btnComments
        '
        Me.btnComments.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnComments.Location = New System.Drawing.Point(1149, 343)
        Me.btnComments.Name = "btnComments"
        Me.btnComments.Size = New System.Drawing.Size(108, 36)
        Me.btnComments.TabIndex = 112
        Me.btnComments.Text = "Comments"
        Me.ToolTip1.SetToolTip(Me.btnComments, "View comments, if any," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "about this sales item")
        Me.btnComments.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(476, 239)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(97, 20)
        Me.Label22.TabIndex = 111
        Me.Label22.Text = "Order status"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(840, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 20)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = "Quote date"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(841, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 20)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "Amount"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(475, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 20)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Quote doc"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(475, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 20)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Reference"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(473, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 20)
        Me.Label8.TabIndex = 105
        Me.Label8.Text = "Quotation"
        '
        'txtQamt
        '
        Me.txtQamt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtQamt.Location = New System.Drawing.Point(932, 170)
        Me.txtQamt.Name = "txtQamt"
        Me.txtQamt.ReadOnly = True
        Me.txtQamt.Size = New System.Drawing.Size(194, 26)
        Me.txtQamt.TabIndex = 103
        '
        'txtQdoc
        '
        Me.txtQdoc.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtQdoc.Location = New System.Drawing.Point(580, 204)
        Me.txtQdoc.Name = "txtQdoc"
        Me.txtQdoc.ReadOnly = True
        Me.txtQdoc.Size = New System.Drawing.Size(194, 26)
        Me.txtQdoc.TabIndex = 102
        '
        'txtQref
        '
        Me.txtQref.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtQref.Location = New System.Drawing.Point(580, 170)
        Me.txtQref.Name = "txtQref"
        Me.txtQref.ReadOnly = True
        Me.txtQref.Size = New System.Drawing.Size(194, 26)
        Me.txtQref.TabIndex = 101
        '
        'txtQStatus
        '
        Me.txtQStatus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtQStatus.Location = New System.Drawing.Point(580, 238)
        Me.txtQStatus.Name = "txtQStatus"
        Me.txtQStatus.ReadOnly = True
        Me.txtQStatus.Size = New System.Drawing.Size(194, 26)
        Me.txtQStatus.TabIndex = 113
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(828, 382)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 20)
        Me.Label27.TabIndex = 120
        Me.Label27.Text = "DO date"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(828, 347)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 20)
        Me.Label28.TabIndex = 119
        Me.Label28.Text = "DO doc"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(828, 314)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 20)
        Me.Label29.TabIndex = 118
        Me.Label29.Text = "Reference"
        '
        'txtDOdoc
        '
        Me.txtDOdoc.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDOdoc.Location = New System.Drawing.Point(932, 345)
        Me.txtDOdoc.Name = "txtDOdoc"
        Me.txtDOdoc.ReadOnly = True
        Me.txtDOdoc.Size = New System.Drawing.Size(194, 26)
        Me.txtDOdoc.TabIndex = 117
        '
        'txtDOref
        '
        Me.txtDOref.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDOref.Location = New System.Drawing.Point(932, 311)
        Me.txtDOref.Name = "txtDOref"
        Me.txtDOref.ReadOnly = True
        Me.txtDOref.Size = New System.Drawing.Size(194, 26)
        Me.txtDOref.TabIndex = 116
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(828, 288)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(105, 20)
        Me.Label30.TabIndex = 115
        Me.Label30.Text = "Delivery order"
        '
        'cbxDelivered
        '
        Me.cbxDelivered.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxDelivered.AutoSize = True
        Me.cbxDelivered.Enabled = False
        Me.cbxDelivered.Location = New System.Drawing.Point(1022, 285)
        Me.cbxDelivered.Name = "cbxDelivered"
        Me.cbxDelivered.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbxDelivered.Size = New System.Drawing.Size(101, 24)
        Me.cbxDelivered.TabIndex = 114
        Me.cbxDelivered.Text = "Delivered"
        Me.cbxDelivered.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(476, 380)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 20)
        Me.Label24.TabIndex = 127
        Me.Label24.Text = "PO date"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(476, 348)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 20)
        Me.Label25.TabIndex = 126
        Me.Label25.Text = "PO doc"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(476, 314)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 20)
        Me.Label26.TabIndex = 125
        Me.Label26.Text = "Reference"
        '
        'txtPOdoc
        '
        Me.txtPOdoc.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPOdoc.Location = New System.Drawing.Point(580, 346)
        Me.txtPOdoc.Name = "txtPOdoc"
        Me.txtPOdoc.ReadOnly = True
        Me.txtPOdoc.Size = New System.Drawing.Size(194, 26)
        Me.txtPOdoc.TabIndex = 124
        '
        'txtPOref
        '
        Me.txtPOref.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPOref.Location = New System.Drawing.Point(580, 311)
        Me.txtPOref.Name = "txtPOref"
        Me.txtPOref.ReadOnly = True
        Me.txtPOref.Size = New System.Drawing.Size(194, 26)
        Me.txtPOref.TabIndex = 123
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(476, 288)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 20)
        Me.Label23.TabIndex = 122
        Me.Label23.Text = "Purchase order"
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(828, 573)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 20)
        Me.Label41.TabIndex = 148
        Me.Label41.Text = "Status"
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(828, 474)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 20)
        Me.Label31.TabIndex = 144
        Me.Label31.Text = "Due by"
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(828, 441)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 20)
        Me.Label34.TabIndex = 143
        Me.Label34.Text = "Reference"
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(828, 542)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(75, 20)
        Me.Label37.TabIndex = 142
        Me.Label37.Text = "Received"
        '
        'Label39
        '
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(828, 510)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 20)
        Me.Label39.TabIndex = 141
        Me.Label39.Text = "Amount"
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(828, 414)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(71, 20)
        Me.Label40.TabIndex = 140
        Me.Label40.Text = "Payment"
        '
        'txtPayamt
        '
        Me.txtPayamt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPayamt.Location = New System.Drawing.Point(932, 504)
        Me.txtPayamt.Name = "txtPayamt"
        Me.txtPayamt.ReadOnly = True
        Me.txtPayamt.Size = New System.Drawing.Size(194, 26)
        Me.txtPayamt.TabIndex = 139
        '
        'txtPayref
        '
        Me.txtPayref.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPayref.Location = New System.Drawing.Point(932, 435)
        Me.txtPayref.Name = "txtPayref"
        Me.txtPayref.ReadOnly = True
        Me.txtPayref.Size = New System.Drawing.Size(194, 26)
        Me.txtPayref.TabIndex = 138
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(477, 507)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(89, 20)
        Me.Label32.TabIndex = 136
        Me.Label32.Text = "Invoice doc"
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(477, 475)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(88, 20)
        Me.Label33.TabIndex = 135
        Me.Label33.Text = "Reference."
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(477, 572)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(95, 20)
        Me.Label35.TabIndex = 134
        Me.Label35.Text = "Invoice date"
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(477, 542)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 20)
        Me.Label36.TabIndex = 133
        Me.Label36.Text = "Amount"
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(477, 446)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(59, 20)
        Me.Label38.TabIndex = 132
        Me.Label38.Text = "Invoice"
        '
        'txtINamt
        '
        Me.txtINamt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtINamt.Location = New System.Drawing.Point(581, 539)
        Me.txtINamt.Name = "txtINamt"
        Me.txtINamt.ReadOnly = True
        Me.txtINamt.Size = New System.Drawing.Size(194, 26)
        Me.txtINamt.TabIndex = 131
        '
        'txtINdoc
        '
        Me.txtINdoc.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtINdoc.Location = New System.Drawing.Point(581, 505)
        Me.txtINdoc.Name = "txtINdoc"
        Me.txtINdoc.ReadOnly = True
        Me.txtINdoc.Size = New System.Drawing.Size(194, 26)
        Me.txtINdoc.TabIndex = 130
        '
        'txtINref
        '
        Me.txtINref.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtINref.Location = New System.Drawing.Point(581, 472)
        Me.txtINref.Name = "txtINref"
        Me.txtINref.ReadOnly = True
        Me.txtINref.Size = New System.Drawing.Size(194, 26)
        Me.txtINref.TabIndex = 129
        '
        'txtPayStatus
        '
        Me.txtPayStatus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPayStatus.Location = New System.Drawing.Point(932, 571)
        Me.txtPayStatus.Name = "txtPayStatus"
        Me.txtPayStatus.ReadOnly = True
        Me.txtPayStatus.Size = New System.Drawing.Size(194, 26)
        Me.txtPayStatus.TabIndex = 149
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(474, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 20)
        Me.Label7.TabIndex = 151
        Me.Label7.Text = "Sales person"
        '
        'txtSalesPerson
        '
        Me.txtSalesPerson.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSalesPerson.Location = New System.Drawing.Point(580, 11)
        Me.txtSalesPerson.Name = "txtSalesPerson"
        Me.txtSalesPerson.ReadOnly = True
        Me.txtSalesPerson.Size = New System.Drawing.Size(229, 26)
        Me.txtSalesPerson.TabIndex = 150
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(1149, 397)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(109, 37)
        Me.btnExit.TabIndex = 155
        Me.btnExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.btnExit, "Exit to main menu")
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(1149, 288)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(109, 37)
        Me.btnDelete.TabIndex = 154
        Me.btnDelete.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete this sales item")
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnViewEdit
        '
        Me.btnViewEdit.Location = New System.Drawing.Point(1149, 233)
        Me.btnViewEdit.Name = "btnViewEdit"
        Me.btnViewEdit.Size = New System.Drawing.Size(109, 37)
        Me.btnViewEdit.TabIndex = 153
        Me.btnViewEdit.Text = "View / Edit"
        Me.ToolTip1.SetToolTip(Me.btnViewEdit, "View / edit sales item")
        Me.btnViewEdit.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(1149, 178)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(109, 37)
        Me.btnAdd.TabIndex = 152
        Me.btnAdd.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Create a new sales project item")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'cbxSalesStatus
        '
        Me.cbxSalesStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSalesStatus.FormattingEnabled = True
        Me.cbxSalesStatus.Items.AddRange(New Object() {"All active sales items", "No quote", "Quoted (pending confirmed order)", "Quote rejected *", "Confirmed order (pending delivery)", "Delivery date overdue", "Delivered (pending invoice)", "Invoiced (payment pending or overdue)", "Payment overdue", "Payment received *", "Bad debt *", "All (includes inactive sales items *)"})
        Me.cbxSalesStatus.Location = New System.Drawing.Point(12, 69)
        Me.cbxSalesStatus.Name = "cbxSalesStatus"
        Me.cbxSalesStatus.Size = New System.Drawing.Size(452, 28)
        Me.cbxSalesStatus.TabIndex = 156
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(840, 244)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 20)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "Expiry date"
        '
        'txtQdate
        '
        Me.txtQdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtQdate.Location = New System.Drawing.Point(932, 204)
        Me.txtQdate.Name = "txtQdate"
        Me.txtQdate.ReadOnly = True
        Me.txtQdate.Size = New System.Drawing.Size(194, 26)
        Me.txtQdate.TabIndex = 159
        '
        'txtQexpiry
        '
        Me.txtQexpiry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtQexpiry.Location = New System.Drawing.Point(932, 238)
        Me.txtQexpiry.Name = "txtQexpiry"
        Me.txtQexpiry.ReadOnly = True
        Me.txtQexpiry.Size = New System.Drawing.Size(194, 26)
        Me.txtQexpiry.TabIndex = 160
        '
        'txtPOdate
        '
        Me.txtPOdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPOdate.Location = New System.Drawing.Point(580, 380)
        Me.txtPOdate.Name = "txtPOdate"
        Me.txtPOdate.ReadOnly = True
        Me.txtPOdate.Size = New System.Drawing.Size(194, 26)
        Me.txtPOdate.TabIndex = 161
        '
        'txtDOdate
        '
        Me.txtDOdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDOdate.Location = New System.Drawing.Point(932, 380)
        Me.txtDOdate.Name = "txtDOdate"
        Me.txtDOdate.ReadOnly = True
        Me.txtDOdate.Size = New System.Drawing.Size(194, 26)
        Me.txtDOdate.TabIndex = 162
        '
        'txtPayDueBy
        '
        Me.txtPayDueBy.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPayDueBy.Location = New System.Drawing.Point(932, 470)
        Me.txtPayDueBy.Name = "txtPayDueBy"
        Me.txtPayDueBy.ReadOnly = True
        Me.txtPayDueBy.Size = New System.Drawing.Size(194, 26)
        Me.txtPayDueBy.TabIndex = 163
        '
        'txtINdate
        '
        Me.txtINdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtINdate.Location = New System.Drawing.Point(581, 571)
        Me.txtINdate.Name = "txtINdate"
        Me.txtINdate.ReadOnly = True
        Me.txtINdate.Size = New System.Drawing.Size(194, 26)
        Me.txtINdate.TabIndex = 164
        '
        'txtPayRx
        '
        Me.txtPayRx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPayRx.Location = New System.Drawing.Point(932, 537)
        Me.txtPayRx.Name = "txtPayRx"
        Me.txtPayRx.ReadOnly = True
        Me.txtPayRx.Size = New System.Drawing.Size(194, 26)
        Me.txtPayRx.TabIndex = 165
        '
        'cbxInvoiced
        '
        Me.cbxInvoiced.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxInvoiced.AutoSize = True
        Me.cbxInvoiced.Enabled = False
        Me.cbxInvoiced.Location = New System.Drawing.Point(669, 444)
        Me.cbxInvoiced.Name = "cbxInvoiced"
        Me.cbxInvoiced.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbxInvoiced.Size = New System.Drawing.Size(94, 24)
        Me.cbxInvoiced.TabIndex = 166
        Me.cbxInvoiced.Text = "Invoiced"
        Me.cbxInvoiced.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(12, 33)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(288, 26)
        Me.txtSearch.TabIndex = 167
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(302, 32)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(32, 32)
        Me.btnClear.TabIndex = 168
        Me.btnClear.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btnClear, "Clear search text")
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(338, 32)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(126, 32)
        Me.btnSearch.TabIndex = 173
        Me.btnSearch.Text = "Advanced"
        Me.ToolTip1.SetToolTip(Me.btnSearch, "Advanced search")
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordCount.Location = New System.Drawing.Point(14, 581)
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.Size = New System.Drawing.Size(51, 17)
        Me.lblRecordCount.TabIndex = 170
        Me.lblRecordCount.Text = "Label5"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.Location = New System.Drawing.Point(820, 13)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(63, 20)
        Me.lblCompanyName.TabIndex = 171
        Me.lblCompanyName.Text = "Label5"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtnCustomers)
        Me.GroupBox1.Controls.Add(Me.rbtnSales)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(240, 599)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(195, 60)
        Me.GroupBox1.TabIndex = 172
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Display"
        Me.GroupBox1.Visible = False
        '
        'rbtnCustomers
        '
        Me.rbtnCustomers.AutoSize = True
        Me.rbtnCustomers.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnCustomers.Location = New System.Drawing.Point(82, 22)
        Me.rbtnCustomers.Name = "rbtnCustomers"
        Me.rbtnCustomers.Size = New System.Drawing.Size(100, 21)
        Me.rbtnCustomers.TabIndex = 1
        Me.rbtnCustomers.Text = "Customers"
        Me.rbtnCustomers.UseVisualStyleBackColor = True
        '
        'rbtnSales
        '
        Me.rbtnSales.AutoSize = True
        Me.rbtnSales.Checked = True
        Me.rbtnSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnSales.Location = New System.Drawing.Point(6, 22)
        Me.rbtnSales.Name = "rbtnSales"
        Me.rbtnSales.Size = New System.Drawing.Size(68, 21)
        Me.rbtnSales.TabIndex = 0
        Me.rbtnSales.TabStop = True
        Me.rbtnSales.Text = "Sales"
        Me.rbtnSales.UseVisualStyleBackColor = True
        '
        'txtDeliveyByDate
        '
        Me.txtDeliveyByDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDeliveyByDate.Location = New System.Drawing.Point(580, 413)
        Me.txtDeliveyByDate.Name = "txtDeliveyByDate"
        Me.txtDeliveyByDate.ReadOnly = True
        Me.txtDeliveyByDate.Size = New System.Drawing.Size(194, 26)
        Me.txtDeliveyByDate.TabIndex = 175
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(476, 413)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 20)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "Deliver by"
        '
        'frmReceivablesSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1271, 658)
        Me.Controls.Add(Me.txtDeliveyByDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.lblRecordCount)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cbxInvoiced)
        Me.Controls.Add(Me.txtPayRx)
        Me.Controls.Add(Me.txtINdate)
        Me.Controls.Add(Me.txtPayDueBy)
        Me.Controls.Add(Me.txtDOdate)
        Me.Controls.Add(Me.txtPOdate)
        Me.Controls.Add(Me.txtQexpiry)
        Me.Controls.Add(Me.txtQdate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbxSalesStatus)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnViewEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtSalesPerson)
        Me.Controls.Add(Me.txtPayStatus)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.txtPayamt)
        Me.Controls.Add(Me.txtPayref)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txtINamt)
        Me.Controls.Add(Me.txtINdoc)
        Me.Controls.Add(Me.txtINref)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtPOdoc)
        Me.Controls.Add(Me.txtPOref)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtDOdoc)
        Me.Controls.Add(Me.txtDOref)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cbxDelivered)
        Me.Controls.Add(Me.txtQStatus)
        Me.Controls.Add(Me.btnComments)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtQamt)
        Me.Controls.Add(Me.txtQdoc)
        Me.Controls.Add(Me.txtQref)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCust)
        Me.Controls.Add(Me.txtSalesItem)
        Me.Controls.Add(Me.dgvData1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmReceivablesSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sales items"
        CType(Me.dgvData1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvData1 As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCust As TextBox
    Friend WithEvents txtSalesItem As TextBox
    Friend WithEvents btnComments As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtQamt As TextBox
    Friend WithEvents txtQdoc As TextBox
    Friend WithEvents txtQref As TextBox
    Friend WithEvents txtQStatus As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtDOdoc As TextBox
    Friend WithEvents txtDOref As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents cbxDelivered As CheckBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtPOdoc As TextBox
    Friend WithEvents txtPOref As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents txtPayamt As TextBox
    Friend WithEvents txtPayref As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents txtINamt As TextBox
    Friend WithEvents txtINdoc As TextBox
    Friend WithEvents txtINref As TextBox
    Friend WithEvents txtPayStatus As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtSalesPerson As TextBox
    Friend WithEvents btnExit As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnViewEdit As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents cbxSalesStatus As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtQdate As TextBox
    Friend WithEvents txtQexpiry As TextBox
    Friend WithEvents txtPOdate As TextBox
    Friend WithEvents txtDOdate As TextBox
    Friend WithEvents txtPayDueBy As TextBox
    Friend WithEvents txtINdate As TextBox
    Friend WithEvents txtPayRx As TextBox
    Friend WithEvents cbxInvoiced As CheckBox
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents btnClear As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblRecordCount As Label
    Friend WithEvents lblCompanyName As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbtnCustomers As RadioButton
    Friend WithEvents rbtnSales As RadioButton
    Friend WithEvents btnSearch As Button
    Friend WithEvents txtDeliveyByDate As TextBox
    Friend WithEvents Label4 As Label
End Class

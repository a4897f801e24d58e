<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceivableDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReceivableDetails))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSalesItem = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSalesPerson = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCust = New System.Windows.Forms.TextBox()
        Me.btnCustomer = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtName1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEmail1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPhone1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtName2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtEmail2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPhone2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtName3 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEmail3 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPhone3 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtQref = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtQdoc = New System.Windows.Forms.TextBox()
        Me.btnQdoc = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtQamt = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dtpQdate = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dtpQexpiry = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cbxOrderStatus = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtPOref = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPOdoc = New System.Windows.Forms.TextBox()
        Me.btnPOdoc = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dtpPOdate = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dtpDeliverBy = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cbxDelivered = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDOref = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtDOdoc = New System.Windows.Forms.TextBox()
        Me.btnDOdoc = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dtpDOdate = New System.Windows.Forms.DateTimePicker()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cbxInvoiced = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtINref = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtINdoc = New System.Windows.Forms.TextBox()
        Me.btnINdoc = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtINamt = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.dtpINdate = New System.Windows.Forms.DateTimePicker()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtPayref = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPayamt = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.dtpPayDueBy = New System.Windows.Forms.DateTimePicker()
        Me.cbxReceived = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cbxPayStatus = New System.Windows.Forms.ComboBox()
        Me.btnComments = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sales item"
        '
        'txtSalesItem
        '
        Me.txtSalesItem.Location = New System.Drawing.Point(160, 20)
        Me.txtSalesItem.Name = "txtSalesItem"
        Me.txtSalesItem.Size = New System.Drawing.Size(360, 26)
        Me.txtSalesItem.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Sales person"
        '
        'txtSalesPerson
        '
        Me.txtSalesPerson.Location = New System.Drawing.Point(160, 55)
        Me.txtSalesPerson.Name = "txtSalesPerson"
        Me.txtSalesPerson.Size = New System.Drawing.Size(360, 26)
        Me.txtSalesPerson.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Customer"
        '
        'txtCust
        '
        Me.txtCust.Location = New System.Drawing.Point(160, 90)
        Me.txtCust.Name = "txtCust"
        Me.txtCust.ReadOnly = True
        Me.txtCust.Size = New System.Drawing.Size(315, 26)
        Me.txtCust.TabIndex = 5
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(480, 88)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(45, 34)
        Me.btnCustomer.TabIndex = 6
        Me.btnCustomer.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnCustomer, "Select the customer from the list")
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(160, 125)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(360, 70)
        Me.txtAddress.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Commercial matters"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(60, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Name"
        '
        'txtName1
        '
        Me.txtName1.Location = New System.Drawing.Point(160, 235)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.ReadOnly = True
        Me.txtName1.Size = New System.Drawing.Size(360, 26)
        Me.txtName1.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(60, 268)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Email"
        '
        'txtEmail1
        '
        Me.txtEmail1.Location = New System.Drawing.Point(160, 268)
        Me.txtEmail1.Name = "txtEmail1"
        Me.txtEmail1.ReadOnly = True
        Me.txtEmail1.Size = New System.Drawing.Size(360, 26)
        Me.txtEmail1.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(60, 301)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Phone"
        '
        'txtPhone1
        '
        Me.txtPhone1.Location = New System.Drawing.Point(160, 301)
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.ReadOnly = True
        Me.txtPhone1.Size = New System.Drawing.Size(360, 26)
        Me.txtPhone1.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 339)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Delivery matters"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(60, 369)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Name"
        '
        'txtName2
        '
        Me.txtName2.Location = New System.Drawing.Point(160, 369)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.ReadOnly = True
        Me.txtName2.Size = New System.Drawing.Size(360, 26)
        Me.txtName2.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(60, 402)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Email"
        '
        'txtEmail2
        '
        Me.txtEmail2.Location = New System.Drawing.Point(160, 402)
        Me.txtEmail2.Name = "txtEmail2"
        Me.txtEmail2.ReadOnly = True
        Me.txtEmail2.Size = New System.Drawing.Size(360, 26)
        Me.txtEmail2.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(60, 435)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Phone"
        '
        'txtPhone2
        '
        Me.txtPhone2.Location = New System.Drawing.Point(160, 435)
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.ReadOnly = True
        Me.txtPhone2.Size = New System.Drawing.Size(360, 26)
        Me.txtPhone2.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 473)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Invoicing matters"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(60, 503)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Name"
        '
        'txtName3
        '
        Me.txtName3.Location = New System.Drawing.Point(160, 503)
        Me.txtName3.Name = "txtName3"
        Me.txtName3.ReadOnly = True
        Me.txtName3.Size = New System.Drawing.Size(360, 26)
        Me.txtName3.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(60, 536)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Email"
        '
        'txtEmail3
        '
        Me.txtEmail3.Location = New System.Drawing.Point(160, 536)
        Me.txtEmail3.Name = "txtEmail3"
        Me.txtEmail3.ReadOnly = True
        Me.txtEmail3.Size = New System.Drawing.Size(360, 26)
        Me.txtEmail3.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(60, 569)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Phone"
        '
        'txtPhone3
        '
        Me.txtPhone3.Location = New System.Drawing.Point(160, 569)
        Me.txtPhone3.Name = "txtPhone3"
        Me.txtPhone3.ReadOnly = True
        Me.txtPhone3.Size = New System.Drawing.Size(360, 26)
        Me.txtPhone3.TabIndex = 29
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(550, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Quotation"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(550, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "Reference"
        '
        'txtQref
        '
        Me.txtQref.Location = New System.Drawing.Point(680, 50)
        Me.txtQref.Name = "txtQref"
        Me.txtQref.Size = New System.Drawing.Size(250, 26)
        Me.txtQref.TabIndex = 32
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(550, 85)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "Quote doc"
        '
        'txtQdoc
        '
        Me.txtQdoc.Location = New System.Drawing.Point(680, 85)
        Me.txtQdoc.Name = "txtQdoc"
        Me.txtQdoc.Size = New System.Drawing.Size(205, 26)
        Me.txtQdoc.TabIndex = 34
        '
        'btnQdoc
        '
        Me.btnQdoc.Location = New System.Drawing.Point(890, 83)
        Me.btnQdoc.Name = "btnQdoc"
        Me.btnQdoc.Size = New System.Drawing.Size(45, 34)
        Me.btnQdoc.TabIndex = 35
        Me.btnQdoc.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnQdoc, "Choose the document file")
        Me.btnQdoc.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(550, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "Amount"
        '
        'txtQamt
        '
        Me.txtQamt.Location = New System.Drawing.Point(680, 120)
        Me.txtQamt.Name = "txtQamt"
        Me.txtQamt.Size = New System.Drawing.Size(250, 26)
        Me.txtQamt.TabIndex = 37
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(550, 155)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 38
        Me.Label21.Text = "Quote date"
        '
        'dtpQdate
        '
        Me.dtpQdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpQdate.Location = New System.Drawing.Point(680, 155)
        Me.dtpQdate.Name = "dtpQdate"
        Me.dtpQdate.Size = New System.Drawing.Size(250, 26)
        Me.dtpQdate.TabIndex = 39
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(550, 190)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Expiry date"
        '
        'dtpQexpiry
        '
        Me.dtpQexpiry.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpQexpiry.Location = New System.Drawing.Point(680, 190)
        Me.dtpQexpiry.Name = "dtpQexpiry"
        Me.dtpQexpiry.Size = New System.Drawing.Size(250, 26)
        Me.dtpQexpiry.TabIndex = 41
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(550, 225)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Order status"
        '
        'cbxOrderStatus
        '
        Me.cbxOrderStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxOrderStatus.Items.AddRange(New Object() {"None", "Pending", "Rejected", "Confirmed"})
        Me.cbxOrderStatus.Location = New System.Drawing.Point(680, 225)
        Me.cbxOrderStatus.Name = "cbxOrderStatus"
        Me.cbxOrderStatus.Size = New System.Drawing.Size(250, 28)
        Me.cbxOrderStatus.TabIndex = 43
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(550, 260)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "Purchase order"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(550, 290)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 45
        Me.Label25.Text = "Reference"
        '
        'txtPOref
        '
        Me.txtPOref.Location = New System.Drawing.Point(680, 290)
        Me.txtPOref.Name = "txtPOref"
        Me.txtPOref.Size = New System.Drawing.Size(250, 26)
        Me.txtPOref.TabIndex = 46
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(550, 325)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "PO doc"
        '
        'txtPOdoc
        '
        Me.txtPOdoc.Location = New System.Drawing.Point(680, 325)
        Me.txtPOdoc.Name = "txtPOdoc"
        Me.txtPOdoc.Size = New System.Drawing.Size(205, 26)
        Me.txtPOdoc.TabIndex = 48
        '
        'btnPOdoc
        '
        Me.btnPOdoc.Location = New System.Drawing.Point(890, 323)
        Me.btnPOdoc.Name = "btnPOdoc"
        Me.btnPOdoc.Size = New System.Drawing.Size(45, 34)
        Me.btnPOdoc.TabIndex = 49
        Me.btnPOdoc.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnPOdoc, "Choose the document file")
        Me.btnPOdoc.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(550, 360)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 50
        Me.Label27.Text = "PO date"
        '
        'dtpPOdate
        '
        Me.dtpPOdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpPOdate.Location = New System.Drawing.Point(680, 360)
        Me.dtpPOdate.Name = "dtpPOdate"
        Me.dtpPOdate.Size = New System.Drawing.Size(250, 26)
        Me.dtpPOdate.TabIndex = 51
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(550, 395)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 52
        Me.Label28.Text = "Deliver by"
        '
        'dtpDeliverBy
        '
        Me.dtpDeliverBy.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDeliverBy.Location = New System.Drawing.Point(680, 395)
        Me.dtpDeliverBy.Name = "dtpDeliverBy"
        Me.dtpDeliverBy.Size = New System.Drawing.Size(250, 26)
        Me.dtpDeliverBy.TabIndex = 53
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(550, 430)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "Delivery order"
        '
        'cbxDelivered
        '
        Me.cbxDelivered.AutoSize = True
        Me.cbxDelivered.Location = New System.Drawing.Point(680, 460)
        Me.cbxDelivered.Name = "cbxDelivered"
        Me.cbxDelivered.TabIndex = 55
        Me.cbxDelivered.Text = "Delivered"
        Me.cbxDelivered.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(550, 495)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "Reference"
        '
        'txtDOref
        '
        Me.txtDOref.Location = New System.Drawing.Point(680, 495)
        Me.txtDOref.Name = "txtDOref"
        Me.txtDOref.Size = New System.Drawing.Size(250, 26)
        Me.txtDOref.TabIndex = 57
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(550, 530)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 58
        Me.Label31.Text = "DO doc"
        '
        'txtDOdoc
        '
        Me.txtDOdoc.Location = New System.Drawing.Point(680, 530)
        Me.txtDOdoc.Name = "txtDOdoc"
        Me.txtDOdoc.Size = New System.Drawing.Size(205, 26)
        Me.txtDOdoc.TabIndex = 59
        '
        'btnDOdoc
        '
        Me.btnDOdoc.Location = New System.Drawing.Point(890, 528)
        Me.btnDOdoc.Name = "btnDOdoc"
        Me.btnDOdoc.Size = New System.Drawing.Size(45, 34)
        Me.btnDOdoc.TabIndex = 60
        Me.btnDOdoc.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnDOdoc, "Choose the document file")
        Me.btnDOdoc.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(550, 565)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 61
        Me.Label32.Text = "DO date"
        '
        'dtpDOdate
        '
        Me.dtpDOdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDOdate.Location = New System.Drawing.Point(680, 565)
        Me.dtpDOdate.Name = "dtpDOdate"
        Me.dtpDOdate.Size = New System.Drawing.Size(250, 26)
        Me.dtpDOdate.TabIndex = 62
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(970, 20)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Invoice"
        '
        'cbxInvoiced
        '
        Me.cbxInvoiced.AutoSize = True
        Me.cbxInvoiced.Location = New System.Drawing.Point(1100, 50)
        Me.cbxInvoiced.Name = "cbxInvoiced"
        Me.cbxInvoiced.TabIndex = 64
        Me.cbxInvoiced.Text = "Invoiced"
        Me.cbxInvoiced.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(970, 85)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 65
        Me.Label34.Text = "Reference"
        '
        'txtINref
        '
        Me.txtINref.Location = New System.Drawing.Point(1100, 85)
        Me.txtINref.Name = "txtINref"
        Me.txtINref.Size = New System.Drawing.Size(250, 26)
        Me.txtINref.TabIndex = 66
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(970, 120)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 67
        Me.Label35.Text = "Invoice doc"
        '
        'txtINdoc
        '
        Me.txtINdoc.Location = New System.Drawing.Point(1100, 120)
        Me.txtINdoc.Name = "txtINdoc"
        Me.txtINdoc.Size = New System.Drawing.Size(205, 26)
        Me.txtINdoc.TabIndex = 68
        '
        'btnINdoc
        '
        Me.btnINdoc.Location = New System.Drawing.Point(1310, 118)
        Me.btnINdoc.Name = "btnINdoc"
        Me.btnINdoc.Size = New System.Drawing.Size(45, 34)
        Me.btnINdoc.TabIndex = 69
        Me.btnINdoc.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnINdoc, "Choose the document file")
        Me.btnINdoc.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(970, 155)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 70
        Me.Label36.Text = "Amount"
        '
        'txtINamt
        '
        Me.txtINamt.Location = New System.Drawing.Point(1100, 155)
        Me.txtINamt.Name = "txtINamt"
        Me.txtINamt.Size = New System.Drawing.Size(250, 26)
        Me.txtINamt.TabIndex = 71
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(970, 190)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 72
        Me.Label37.Text = "Invoice date"
        '
        'dtpINdate
        '
        Me.dtpINdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpINdate.Location = New System.Drawing.Point(1100, 190)
        Me.dtpINdate.Name = "dtpINdate"
        Me.dtpINdate.Size = New System.Drawing.Size(250, 26)
        Me.dtpINdate.TabIndex = 73
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(970, 225)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 74
        Me.Label38.Text = "Payment"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(970, 255)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 75
        Me.Label39.Text = "Reference"
        '
        'txtPayref
        '
        Me.txtPayref.Location = New System.Drawing.Point(1100, 255)
        Me.txtPayref.Name = "txtPayref"
        Me.txtPayref.Size = New System.Drawing.Size(250, 26)
        Me.txtPayref.TabIndex = 76
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(970, 290)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 77
        Me.Label40.Text = "Amount"
        '
        'txtPayamt
        '
        Me.txtPayamt.Location = New System.Drawing.Point(1100, 290)
        Me.txtPayamt.Name = "txtPayamt"
        Me.txtPayamt.Size = New System.Drawing.Size(250, 26)
        Me.txtPayamt.TabIndex = 78
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(970, 325)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 79
        Me.Label41.Text = "Due by"
        '
        'dtpPayDueBy
        '
        Me.dtpPayDueBy.Enabled = False
        Me.dtpPayDueBy.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpPayDueBy.Location = New System.Drawing.Point(1100, 325)
        Me.dtpPayDueBy.Name = "dtpPayDueBy"
        Me.dtpPayDueBy.Size = New System.Drawing.Size(250, 26)
        Me.dtpPayDueBy.TabIndex = 80
        '
        'cbxReceived
        '
        Me.cbxReceived.AutoSize = True
        Me.cbxReceived.Location = New System.Drawing.Point(1100, 360)
        Me.cbxReceived.Name = "cbxReceived"
        Me.cbxReceived.TabIndex = 81
        Me.cbxReceived.Text = "Received"
        Me.cbxReceived.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(970, 395)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 82
        Me.Label42.Text = "Status"
        '
        'cbxPayStatus
        '
        Me.cbxPayStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPayStatus.Items.AddRange(New Object() {"Pending", "Received", "Bad debt"})
        Me.cbxPayStatus.Location = New System.Drawing.Point(1100, 395)
        Me.cbxPayStatus.Name = "cbxPayStatus"
        Me.cbxPayStatus.Size = New System.Drawing.Size(250, 28)
        Me.cbxPayStatus.TabIndex = 83
        '
        'btnComments
        '
        Me.btnComments.Location = New System.Drawing.Point(970, 547)
        Me.btnComments.Name = "btnComments"
        Me.btnComments.Size = New System.Drawing.Size(120, 40)
        Me.btnComments.TabIndex = 84
        Me.btnComments.Text = "Comments"
        Me.ToolTip1.SetToolTip(Me.btnComments, "View and edit the comments on this sales item")
        Me.btnComments.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(1110, 547)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 40)
        Me.btnSave.TabIndex = 85
        Me.btnSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save the sales item")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(1240, 547)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 40)
        Me.btnCancel.TabIndex = 86
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Exit without saving")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmReceivableDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(1380, 617)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnComments)
        Me.Controls.Add(Me.cbxPayStatus)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.cbxReceived)
        Me.Controls.Add(Me.dtpPayDueBy)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.txtPayamt)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.txtPayref)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.dtpINdate)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.txtINamt)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.btnINdoc)
        Me.Controls.Add(Me.txtINdoc)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.txtINref)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cbxInvoiced)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.dtpDOdate)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.btnDOdoc)
        Me.Controls.Add(Me.txtDOdoc)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtDOref)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cbxDelivered)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.dtpDeliverBy)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.dtpPOdate)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.btnPOdoc)
        Me.Controls.Add(Me.txtPOdoc)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtPOref)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cbxOrderStatus)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.dtpQexpiry)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.dtpQdate)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtQamt)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btnQdoc)
        Me.Controls.Add(Me.txtQdoc)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtQref)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtPhone3)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtEmail3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtName3)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtPhone2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtEmail2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtName2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtPhone1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtEmail1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtName1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnCustomer)
        Me.Controls.Add(Me.txtCust)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSalesPerson)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSalesItem)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmReceivableDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sales item details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSalesItem As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtSalesPerson As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCust As TextBox
    Friend WithEvents btnCustomer As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtName1 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtEmail1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtPhone1 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtName2 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtEmail2 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtPhone2 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtName3 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtEmail3 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtPhone3 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents txtQref As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtQdoc As TextBox
    Friend WithEvents btnQdoc As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents txtQamt As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents dtpQdate As DateTimePicker
    Friend WithEvents Label22 As Label
    Friend WithEvents dtpQexpiry As DateTimePicker
    Friend WithEvents Label23 As Label
    Friend WithEvents cbxOrderStatus As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents txtPOref As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents txtPOdoc As TextBox
    Friend WithEvents btnPOdoc As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents dtpPOdate As DateTimePicker
    Friend WithEvents Label28 As Label
    Friend WithEvents dtpDeliverBy As DateTimePicker
    Friend WithEvents Label29 As Label
    Friend WithEvents cbxDelivered As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtDOref As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtDOdoc As TextBox
    Friend WithEvents btnDOdoc As Button
    Friend WithEvents Label32 As Label
    Friend WithEvents dtpDOdate As DateTimePicker
    Friend WithEvents Label33 As Label
    Friend WithEvents cbxInvoiced As CheckBox
    Friend WithEvents Label34 As Label
    Friend WithEvents txtINref As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents txtINdoc As TextBox
    Friend WithEvents btnINdoc As Button
    Friend WithEvents Label36 As Label
    Friend WithEvents txtINamt As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents dtpINdate As DateTimePicker
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents txtPayref As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents txtPayamt As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents dtpPayDueBy As DateTimePicker
    Friend WithEvents cbxReceived As CheckBox
    Friend WithEvents Label42 As Label
    Friend WithEvents cbxPayStatus As ComboBox
    Friend WithEvents btnComments As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class

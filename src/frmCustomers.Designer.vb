<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomers))
        Me.dgvData1 = New System.Windows.Forms.DataGridView()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.txtPhone3 = New System.Windows.Forms.TextBox()
        Me.txtEmail3 = New System.Windows.Forms.TextBox()
        Me.txtName3 = New System.Windows.Forms.TextBox()
        Me.txtPhone2 = New System.Windows.Forms.TextBox()
        Me.txtEmail2 = New System.Windows.Forms.TextBox()
        Me.txtName2 = New System.Windows.Forms.TextBox()
        Me.txtPhone1 = New System.Windows.Forms.TextBox()
        Me.txtEmail1 = New System.Windows.Forms.TextBox()
        Me.txtName1 = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.dgvDataTemp = New System.Windows.Forms.DataGridView()
        Me.txtTerms = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dgvData1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDataTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvData1
        '
        Me.dgvData1.AllowUserToAddRows = False
        Me.dgvData1.AllowUserToResizeRows = False
        Me.dgvData1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvData1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvData1.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvData1.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvData1.Location = New System.Drawing.Point(26, 67)
        Me.dgvData1.MultiSelect = False
        Me.dgvData1.Name = "dgvData1"
        Me.dgvData1.ReadOnly = True
        Me.dgvData1.RowHeadersVisible = False
        Me.dgvData1.RowTemplate.Height = 28
        Me.dgvData1.Size = New System.Drawing.Size(366, 468)
        Me.dgvData1.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(886, 148)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(109, 37)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Add customer to the system")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(886, 202)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(109, 37)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.btnEdit, "Edit details of customer")
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(886, 256)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(109, 37)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete customer from system")
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(886, 310)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(109, 37)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.btnExit, "Exit to main menu")
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtPhone3
        '
        Me.txtPhone3.Location = New System.Drawing.Point(422, 503)
        Me.txtPhone3.Name = "txtPhone3"
        Me.txtPhone3.ReadOnly = True
        Me.txtPhone3.Size = New System.Drawing.Size(446, 26)
        Me.txtPhone3.TabIndex = 37
        '
        'txtEmail3
        '
        Me.txtEmail3.Location = New System.Drawing.Point(422, 469)
        Me.txtEmail3.Name = "txtEmail3"
        Me.txtEmail3.ReadOnly = True
        Me.txtEmail3.Size = New System.Drawing.Size(446, 26)
        Me.txtEmail3.TabIndex = 36
        '
        'txtName3
        '
        Me.txtName3.Location = New System.Drawing.Point(422, 435)
        Me.txtName3.Name = "txtName3"
        Me.txtName3.ReadOnly = True
        Me.txtName3.Size = New System.Drawing.Size(446, 26)
        Me.txtName3.TabIndex = 35
        '
        'txtPhone2
        '
        Me.txtPhone2.Location = New System.Drawing.Point(422, 371)
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.ReadOnly = True
        Me.txtPhone2.Size = New System.Drawing.Size(446, 26)
        Me.txtPhone2.TabIndex = 34
        '
        'txtEmail2
        '
        Me.txtEmail2.Location = New System.Drawing.Point(422, 337)
        Me.txtEmail2.Name = "txtEmail2"
        Me.txtEmail2.ReadOnly = True
        Me.txtEmail2.Size = New System.Drawing.Size(446, 26)
        Me.txtEmail2.TabIndex = 33
        '
        'txtName2
        '
        Me.txtName2.Location = New System.Drawing.Point(422, 303)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.ReadOnly = True
        Me.txtName2.Size = New System.Drawing.Size(446, 26)
        Me.txtName2.TabIndex = 32
        '
        'txtPhone1
        '
        Me.txtPhone1.Location = New System.Drawing.Point(422, 241)
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.ReadOnly = True
        Me.txtPhone1.Size = New System.Drawing.Size(446, 26)
        Me.txtPhone1.TabIndex = 31
        '
        'txtEmail1
        '
        Me.txtEmail1.Location = New System.Drawing.Point(422, 207)
        Me.txtEmail1.Name = "txtEmail1"
        Me.txtEmail1.ReadOnly = True
        Me.txtEmail1.Size = New System.Drawing.Size(446, 26)
        Me.txtEmail1.TabIndex = 30
        '
        'txtName1
        '
        Me.txtName1.Location = New System.Drawing.Point(422, 173)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.ReadOnly = True
        Me.txtName1.Size = New System.Drawing.Size(446, 26)
        Me.txtName1.TabIndex = 29
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(422, 57)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(446, 75)
        Me.txtAddress.TabIndex = 28
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(422, 22)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(446, 26)
        Me.txtName.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(416, 406)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 20)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Invoicing matters"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(416, 274)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 20)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "Delivery matters"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(415, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Commercial matters"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(26, 30)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(273, 26)
        Me.txtSearch.TabIndex = 41
        '
        'dgvDataTemp
        '
        Me.dgvDataTemp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDataTemp.Location = New System.Drawing.Point(920, 498)
        Me.dgvDataTemp.Name = "dgvDataTemp"
        Me.dgvDataTemp.RowTemplate.Height = 28
        Me.dgvDataTemp.Size = New System.Drawing.Size(58, 13)
        Me.dgvDataTemp.TabIndex = 42
        Me.dgvDataTemp.Visible = False
        '
        'txtTerms
        '
        Me.txtTerms.Location = New System.Drawing.Point(821, 138)
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.ReadOnly = True
        Me.txtTerms.Size = New System.Drawing.Size(47, 26)
        Me.txtTerms.TabIndex = 43
        Me.txtTerms.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(678, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 20)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Credit term (days):"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(305, 27)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(87, 35)
        Me.btnClear.TabIndex = 45
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'frmCustomers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1013, 572)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTerms)
        Me.Controls.Add(Me.dgvDataTemp)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPhone3)
        Me.Controls.Add(Me.txtEmail3)
        Me.Controls.Add(Me.txtName3)
        Me.Controls.Add(Me.txtPhone2)
        Me.Controls.Add(Me.txtEmail2)
        Me.Controls.Add(Me.txtName2)
        Me.Controls.Add(Me.txtPhone1)
        Me.Controls.Add(Me.txtEmail1)
        Me.Controls.Add(Me.txtName1)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.dgvData1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmCustomers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customers"
        CType(Me.dgvData1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDataTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvData1 As DataGridView
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents txtPhone3 As TextBox
    Friend WithEvents txtEmail3 As TextBox
    Friend WithEvents txtName3 As TextBox
    Friend WithEvents txtPhone2 As TextBox
    Friend WithEvents txtEmail2 As TextBox
    Friend WithEvents txtName2 As TextBox
    Friend WithEvents txtPhone1 As TextBox
    Friend WithEvents txtEmail1 As TextBox
    Friend WithEvents txtName1 As TextBox
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents txtName As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents dgvDataTemp As DataGridView
    Friend WithEvents txtTerms As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnClear As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class

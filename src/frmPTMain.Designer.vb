<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPTMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPTMain))
        Me.btnSales = New System.Windows.Forms.Button()
        Me.btnCustomers = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnSales
        '
        Me.btnSales.Location = New System.Drawing.Point(40, 30)
        Me.btnSales.Name = "btnSales"
        Me.btnSales.Size = New System.Drawing.Size(200, 45)
        Me.btnSales.TabIndex = 0
        Me.btnSales.Text = "Sales"
        Me.ToolTip1.SetToolTip(Me.btnSales, "Sales items of a company, from quote to payment")
        Me.btnSales.UseVisualStyleBackColor = True
        '
        'btnCustomers
        '
        Me.btnCustomers.Location = New System.Drawing.Point(40, 90)
        Me.btnCustomers.Name = "btnCustomers"
        Me.btnCustomers.Size = New System.Drawing.Size(200, 45)
        Me.btnCustomers.TabIndex = 1
        Me.btnCustomers.Text = "Customers"
        Me.ToolTip1.SetToolTip(Me.btnCustomers, "Add, view, edit and delete customers")
        Me.btnCustomers.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        Me.btnSettings.Location = New System.Drawing.Point(40, 150)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(200, 45)
        Me.btnSettings.TabIndex = 2
        Me.btnSettings.Text = "Settings"
        Me.ToolTip1.SetToolTip(Me.btnSettings, "Create a company")
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'frmPTMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 225)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.btnCustomers)
        Me.Controls.Add(Me.btnSales)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPTMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payment Tracker"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSales As Button
    Friend WithEvents btnCustomers As Button
    Friend WithEvents btnSettings As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class

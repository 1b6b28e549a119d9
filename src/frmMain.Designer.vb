Partial Class frmMain
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cmdProducts = New System.Windows.Forms.Button
		Me.cmdSuppliers = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'cmdProducts
		'
		Me.cmdProducts.Location = New System.Drawing.Point(12, 12)
		Me.cmdProducts.Name = "cmdProducts"
		Me.cmdProducts.Size = New System.Drawing.Size(89, 24)
		Me.cmdProducts.TabIndex = 0
		Me.cmdProducts.Text = "&Products"
		'
		'cmdSuppliers
		'
		Me.cmdSuppliers.Location = New System.Drawing.Point(108, 12)
		Me.cmdSuppliers.Name = "cmdSuppliers"
		Me.cmdSuppliers.Size = New System.Drawing.Size(89, 24)
		Me.cmdSuppliers.TabIndex = 1
		Me.cmdSuppliers.Text = "&Suppliers"
		'
		'frmMain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(209, 48)
		Me.Controls.Add(Me.cmdProducts)
		Me.Controls.Add(Me.cmdSuppliers)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "frmMain"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Northwind"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents cmdProducts As System.Windows.Forms.Button
	Friend WithEvents cmdSuppliers As System.Windows.Forms.Button
#End Region
End Class

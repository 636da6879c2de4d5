Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents nudTypeCode As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents nudCalcMethod As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtSale As System.Windows.Forms.TextBox
    Friend WithEvents LblRefNumber As System.Windows.Forms.Label
    Friend WithEvents LblTypeCode As System.Windows.Forms.Label
    Friend WithEvents LblWeight As System.Windows.Forms.Label
    Friend WithEvents LblQuantity As System.Windows.Forms.Label
    Friend WithEvents LblCalMeth As System.Windows.Forms.Label
    Friend WithEvents LblBuying As System.Windows.Forms.Label
    Friend WithEvents LblSale As System.Windows.Forms.Label
    Friend WithEvents BtnPurchase As System.Windows.Forms.Button
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents txtBuying As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.LblRefNumber = New System.Windows.Forms.Label
        Me.txtReference = New System.Windows.Forms.TextBox
        Me.LblTypeCode = New System.Windows.Forms.Label
        Me.nudTypeCode = New System.Windows.Forms.NumericUpDown
        Me.LblWeight = New System.Windows.Forms.Label
        Me.txtWeight = New System.Windows.Forms.TextBox
        Me.LblQuantity = New System.Windows.Forms.Label
        Me.txtQuantity = New System.Windows.Forms.TextBox
        Me.LblCalMeth = New System.Windows.Forms.Label
        Me.nudCalcMethod = New System.Windows.Forms.NumericUpDown
        Me.LblBuying = New System.Windows.Forms.Label
        Me.txtBuying = New System.Windows.Forms.TextBox
        Me.LblSale = New System.Windows.Forms.Label
        Me.txtSale = New System.Windows.Forms.TextBox
        Me.BtnPurchase = New System.Windows.Forms.Button
        CType(Me.nudTypeCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCalcMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpen})
        Me.mnuFile.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 0
        Me.mnuOpen.Text = "&Open Daily Sales Report..."
        '
        'LblRefNumber
        '
        Me.LblRefNumber.Location = New System.Drawing.Point(8, 24)
        Me.LblRefNumber.Name = "LblRefNumber"
        Me.LblRefNumber.Size = New System.Drawing.Size(152, 16)
        Me.LblRefNumber.TabIndex = 0
        Me.LblRefNumber.Text = "Reference Number"
        Me.LblRefNumber.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtReference
        '
        Me.txtReference.AutoSize = False
        Me.txtReference.Location = New System.Drawing.Point(168, 16)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(120, 24)
        Me.txtReference.TabIndex = 1
        Me.txtReference.Text = ""
        '
        'LblTypeCode
        '
        Me.LblTypeCode.Location = New System.Drawing.Point(8, 48)
        Me.LblTypeCode.Name = "LblTypeCode"
        Me.LblTypeCode.Size = New System.Drawing.Size(152, 24)
        Me.LblTypeCode.TabIndex = 2
        Me.LblTypeCode.Text = "Type Code"
        Me.LblTypeCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudTypeCode
        '
        Me.nudTypeCode.Location = New System.Drawing.Point(168, 48)
        Me.nudTypeCode.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudTypeCode.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTypeCode.Name = "nudTypeCode"
        Me.nudTypeCode.Size = New System.Drawing.Size(72, 20)
        Me.nudTypeCode.TabIndex = 3
        Me.nudTypeCode.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblWeight
        '
        Me.LblWeight.Location = New System.Drawing.Point(8, 80)
        Me.LblWeight.Name = "LblWeight"
        Me.LblWeight.Size = New System.Drawing.Size(152, 24)
        Me.LblWeight.TabIndex = 4
        Me.LblWeight.Text = "Weight Kilos"
        Me.LblWeight.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtWeight
        '
        Me.txtWeight.AutoSize = False
        Me.txtWeight.Location = New System.Drawing.Point(168, 80)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(120, 24)
        Me.txtWeight.TabIndex = 5
        Me.txtWeight.Text = ""
        '
        'LblQuantity
        '
        Me.LblQuantity.Location = New System.Drawing.Point(8, 112)
        Me.LblQuantity.Name = "LblQuantity"
        Me.LblQuantity.Size = New System.Drawing.Size(152, 24)
        Me.LblQuantity.TabIndex = 6
        Me.LblQuantity.Text = "Quantity"
        Me.LblQuantity.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtQuantity
        '
        Me.txtQuantity.AutoSize = False
        Me.txtQuantity.Location = New System.Drawing.Point(168, 112)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(120, 24)
        Me.txtQuantity.TabIndex = 7
        Me.txtQuantity.Text = ""
        '
        'LblCalMeth
        '
        Me.LblCalMeth.Location = New System.Drawing.Point(8, 144)
        Me.LblCalMeth.Name = "LblCalMeth"
        Me.LblCalMeth.Size = New System.Drawing.Size(152, 24)
        Me.LblCalMeth.TabIndex = 8
        Me.LblCalMeth.Text = "Calculation Method"
        Me.LblCalMeth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudCalcMethod
        '
        Me.nudCalcMethod.Location = New System.Drawing.Point(168, 144)
        Me.nudCalcMethod.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudCalcMethod.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCalcMethod.Name = "nudCalcMethod"
        Me.nudCalcMethod.Size = New System.Drawing.Size(72, 20)
        Me.nudCalcMethod.TabIndex = 9
        Me.nudCalcMethod.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblBuying
        '
        Me.LblBuying.Location = New System.Drawing.Point(8, 176)
        Me.LblBuying.Name = "LblBuying"
        Me.LblBuying.Size = New System.Drawing.Size(152, 24)
        Me.LblBuying.TabIndex = 10
        Me.LblBuying.Text = "Buying Price £"
        Me.LblBuying.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtBuying
        '
        Me.txtBuying.AutoSize = False
        Me.txtBuying.Location = New System.Drawing.Point(168, 176)
        Me.txtBuying.Name = "txtBuying"
        Me.txtBuying.Size = New System.Drawing.Size(120, 24)
        Me.txtBuying.TabIndex = 11
        Me.txtBuying.Text = ""
        '
        'LblSale
        '
        Me.LblSale.Location = New System.Drawing.Point(0, 208)
        Me.LblSale.Name = "LblSale"
        Me.LblSale.Size = New System.Drawing.Size(152, 24)
        Me.LblSale.TabIndex = 12
        Me.LblSale.Text = "Sale Price £"
        Me.LblSale.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtSale
        '
        Me.txtSale.AutoSize = False
        Me.txtSale.Location = New System.Drawing.Point(168, 208)
        Me.txtSale.Name = "txtSale"
        Me.txtSale.Size = New System.Drawing.Size(120, 24)
        Me.txtSale.TabIndex = 13
        Me.txtSale.Text = ""
        '
        'BtnPurchase
        '
        Me.BtnPurchase.Location = New System.Drawing.Point(200, 256)
        Me.BtnPurchase.Name = "BtnPurchase"
        Me.BtnPurchase.Size = New System.Drawing.Size(136, 40)
        Me.BtnPurchase.TabIndex = 14
        Me.BtnPurchase.Text = "Purchase"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 321)
        Me.Controls.Add(Me.BtnPurchase)
        Me.Controls.Add(Me.txtSale)
        Me.Controls.Add(Me.LblSale)
        Me.Controls.Add(Me.txtBuying)
        Me.Controls.Add(Me.LblBuying)
        Me.Controls.Add(Me.nudCalcMethod)
        Me.Controls.Add(Me.LblCalMeth)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.LblQuantity)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.LblWeight)
        Me.Controls.Add(Me.nudTypeCode)
        Me.Controls.Add(Me.LblTypeCode)
        Me.Controls.Add(Me.txtReference)
        Me.Controls.Add(Me.LblRefNumber)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "LordeViks Wholesale"
        CType(Me.nudTypeCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCalcMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

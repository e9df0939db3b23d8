<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tenants
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Grid1Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid1Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid1Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid1Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid1Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid1Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Grid2Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid2Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid2Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid2Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid2Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.Grid3Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid3Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid3Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid3Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid3Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid3Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid3Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid3Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label15 = New System.Windows.Forms.Label
        Me.RentalTotal = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.BondTotal = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.OthersTotal = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(15, 93)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(768, 371)
        Me.TabControl1.TabIndex = 34
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.RadioButton1)
        Me.TabPage3.Controls.Add(Me.RadioButton2)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.DataGridView3)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.RentalTotal)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.BondTotal)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.OthersTotal)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.Button8)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Controls.Add(Me.Button11)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(760, 344)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "History"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(760, 344)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Discontinued tenants"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(760, 344)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Current tenants"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(594, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(204, 76)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Palatino Linotype", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(359, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Trial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(429, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Version"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Current tenants"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(430, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Today's date:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(540, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 6
        Me.Label6.Text = ""
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Grid1Column1, Me.Grid1Column2, Me.Grid1Column3, Me.Grid1Column4, Me.Grid1Column5, Me.Grid1Column6})
        Me.DataGridView1.Location = New System.Drawing.Point(15, 35)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(620, 270)
        Me.DataGridView1.TabIndex = 7
        '
        'Grid1Column1
        '
        Me.Grid1Column1.HeaderText = "Name"
        Me.Grid1Column1.Name = "Grid1Column1"
        Me.Grid1Column1.Width = 140
        '
        'Grid1Column2
        '
        Me.Grid1Column2.HeaderText = "Last payment to"
        Me.Grid1Column2.Name = "Grid1Column2"
        Me.Grid1Column2.Width = 95
        '
        'Grid1Column3
        '
        Me.Grid1Column3.HeaderText = "Next payment from"
        Me.Grid1Column3.Name = "Grid1Column3"
        Me.Grid1Column3.Width = 95
        '
        'Grid1Column4
        '
        Me.Grid1Column4.HeaderText = "Next payment to"
        Me.Grid1Column4.Name = "Grid1Column4"
        Me.Grid1Column4.Width = 95
        '
        'Grid1Column5
        '
        Me.Grid1Column5.HeaderText = "Telephone 1"
        Me.Grid1Column5.Name = "Grid1Column5"
        Me.Grid1Column5.Width = 90
        '
        'Grid1Column6
        '
        Me.Grid1Column6.HeaderText = "Telephone 2"
        Me.Grid1Column6.Name = "Grid1Column6"
        Me.Grid1Column6.Width = 90
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(15, 312)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Double-click to edit tenant"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(642, 35)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 27)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Add tenant"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(642, 70)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 27)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "Edit tenant"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(642, 105)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(110, 27)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "Delete tenant"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Discontinued tenants"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Grid2Column1, Me.Grid2Column2, Me.Grid2Column3, Me.Grid2Column4, Me.Grid2Column5})
        Me.DataGridView2.Location = New System.Drawing.Point(15, 35)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(620, 270)
        Me.DataGridView2.TabIndex = 13
        '
        'Grid2Column1
        '
        Me.Grid2Column1.HeaderText = "Name"
        Me.Grid2Column1.Name = "Grid2Column1"
        Me.Grid2Column1.Width = 160
        '
        'Grid2Column2
        '
        Me.Grid2Column2.HeaderText = "Leave date"
        Me.Grid2Column2.Name = "Grid2Column2"
        Me.Grid2Column2.Width = 110
        '
        'Grid2Column3
        '
        Me.Grid2Column3.HeaderText = "Telephone 1"
        Me.Grid2Column3.Name = "Grid2Column3"
        Me.Grid2Column3.Width = 120
        '
        'Grid2Column4
        '
        Me.Grid2Column4.HeaderText = "Telephone 2"
        Me.Grid2Column4.Name = "Grid2Column4"
        Me.Grid2Column4.Width = 120
        '
        'Grid2Column5
        '
        Me.Grid2Column5.HeaderText = "Sex"
        Me.Grid2Column5.Name = "Grid2Column5"
        Me.Grid2Column5.Width = 100
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(15, 312)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Double-click to edit tenant"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(642, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 27)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Add tenant"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(642, 70)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(110, 27)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "Edit tenant"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(642, 105)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(110, 27)
        Me.Button7.TabIndex = 17
        Me.Button7.Text = "Delete tenant"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 10)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 18
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Current tenants"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(160, 10)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabIndex = 19
        Me.RadioButton2.Text = "Discontinued tenants"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(340, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Tenant"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(400, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(235, 22)
        Me.ComboBox1.TabIndex = 21
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Grid3Column1, Me.Grid3Column2, Me.Grid3Column3, Me.Grid3Column4, Me.Grid3Column5, Me.Grid3Column6, Me.Grid3Column7, Me.Grid3Column8})
        Me.DataGridView3.Location = New System.Drawing.Point(15, 38)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(620, 240)
        Me.DataGridView3.TabIndex = 22
        '
        'Grid3Column1
        '
        Me.Grid3Column1.HeaderText = "Payment date"
        Me.Grid3Column1.Name = "Grid3Column1"
        Me.Grid3Column1.Width = 80
        '
        'Grid3Column2
        '
        Me.Grid3Column2.HeaderText = "Receipt No"
        Me.Grid3Column2.Name = "Grid3Column2"
        Me.Grid3Column2.Width = 85
        '
        'Grid3Column3
        '
        Me.Grid3Column3.HeaderText = "Purpose"
        Me.Grid3Column3.Name = "Grid3Column3"
        Me.Grid3Column3.Width = 95
        '
        'Grid3Column4
        '
        Me.Grid3Column4.HeaderText = "Period from"
        Me.Grid3Column4.Name = "Grid3Column4"
        Me.Grid3Column4.Width = 75
        '
        'Grid3Column5
        '
        Me.Grid3Column5.HeaderText = "Period to"
        Me.Grid3Column5.Name = "Grid3Column5"
        Me.Grid3Column5.Width = 75
        '
        'Grid3Column6
        '
        Me.Grid3Column6.HeaderText = "Received (+)$"
        Me.Grid3Column6.Name = "Grid3Column6"
        Me.Grid3Column6.Width = 65
        '
        'Grid3Column7
        '
        Me.Grid3Column7.HeaderText = "Paid (-)$"
        Me.Grid3Column7.Name = "Grid3Column7"
        Me.Grid3Column7.Width = 60
        '
        'Grid3Column8
        '
        Me.Grid3Column8.HeaderText = "Notes"
        Me.Grid3Column8.Name = "Grid3Column8"
        Me.Grid3Column8.Width = 80
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(15, 290)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Total rental:$"
        '
        'RentalTotal
        '
        Me.RentalTotal.Location = New System.Drawing.Point(15, 310)
        Me.RentalTotal.Name = "RentalTotal"
        Me.RentalTotal.ReadOnly = True
        Me.RentalTotal.Size = New System.Drawing.Size(90, 22)
        Me.RentalTotal.TabIndex = 24
        Me.RentalTotal.Text = "0.00"
        Me.RentalTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(215, 290)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "Total bond kept:$"
        '
        'BondTotal
        '
        Me.BondTotal.Location = New System.Drawing.Point(215, 310)
        Me.BondTotal.Name = "BondTotal"
        Me.BondTotal.ReadOnly = True
        Me.BondTotal.Size = New System.Drawing.Size(90, 22)
        Me.BondTotal.TabIndex = 26
        Me.BondTotal.Text = "0.00"
        Me.BondTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(415, 290)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "Total others:$"
        '
        'OthersTotal
        '
        Me.OthersTotal.Location = New System.Drawing.Point(415, 310)
        Me.OthersTotal.Name = "OthersTotal"
        Me.OthersTotal.ReadOnly = True
        Me.OthersTotal.Size = New System.Drawing.Size(90, 22)
        Me.OthersTotal.TabIndex = 28
        Me.OthersTotal.Text = "0.00"
        Me.OthersTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(642, 38)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 27)
        Me.Button2.TabIndex = 29
        Me.Button2.Text = "Add receipt"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(642, 73)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(110, 27)
        Me.Button8.TabIndex = 30
        Me.Button8.Text = "Edit receipt"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(642, 108)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(110, 27)
        Me.Button9.TabIndex = 31
        Me.Button9.Text = "Delete receipt"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(642, 143)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(110, 27)
        Me.Button10.TabIndex = 32
        Me.Button10.Text = "Print receipt"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(642, 178)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(110, 27)
        Me.Button11.TabIndex = 33
        Me.Button11.Text = "Report"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'tenants
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(798, 476)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "tenants"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tenants"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Grid1Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid1Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid1Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid1Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid1Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid1Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Grid2Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid2Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid2Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid2Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid2Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Grid3Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid3Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid3Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid3Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid3Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid3Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid3Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid3Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RentalTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents BondTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents OthersTotal As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TenantsData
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TenantsData))
        Me.Telephone2 = New System.Windows.Forms.TextBox()
        Me.Telephone1 = New System.Windows.Forms.TextBox()
        Me.TenantName = New System.Windows.Forms.TextBox()
        Me.WeekCombo = New System.Windows.Forms.ComboBox()
        Me.Rental = New System.Windows.Forms.TextBox()
        Me.LeftDate = New System.Windows.Forms.TextBox()
        Me.RentalDays = New System.Windows.Forms.TextBox()
        Me.Bond = New System.Windows.Forms.TextBox()
        Me.LastPaymentDate = New System.Windows.Forms.TextBox()
        Me.SexCombo = New System.Windows.Forms.ComboBox()
        Me.Others = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Discontinue = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button9 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Telephone2
        '
        Me.Telephone2.Location = New System.Drawing.Point(117, 171)
        Me.Telephone2.MaxLength = 15
        Me.Telephone2.Name = "Telephone2"
        Me.Telephone2.Size = New System.Drawing.Size(187, 22)
        Me.Telephone2.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.Telephone2, "This can be one of Home phone number or Mobile phone number.")
        '
        'Telephone1
        '
        Me.Telephone1.Location = New System.Drawing.Point(117, 139)
        Me.Telephone1.MaxLength = 15
        Me.Telephone1.Name = "Telephone1"
        Me.Telephone1.Size = New System.Drawing.Size(187, 22)
        Me.Telephone1.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.Telephone1, "This can be one of Home phone number or Mobile phone number.")
        '
        'TenantName
        '
        Me.TenantName.Location = New System.Drawing.Point(117, 107)
        Me.TenantName.MaxLength = 50
        Me.TenantName.Name = "TenantName"
        Me.TenantName.Size = New System.Drawing.Size(328, 22)
        Me.TenantName.TabIndex = 32
        Me.TenantName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TenantName, "The name of tenant.")
        '
        'WeekCombo
        '
        Me.WeekCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WeekCombo.FormattingEnabled = True
        Me.WeekCombo.Items.AddRange(New Object() {"Week", "Month", "Day"})
        Me.WeekCombo.Location = New System.Drawing.Point(307, 267)
        Me.WeekCombo.Name = "WeekCombo"
        Me.WeekCombo.Size = New System.Drawing.Size(70, 22)
        Me.WeekCombo.TabIndex = 38
        '
        'Rental
        '
        Me.Rental.Location = New System.Drawing.Point(117, 267)
        Me.Rental.MaxLength = 10
        Me.Rental.Name = "Rental"
        Me.Rental.Size = New System.Drawing.Size(145, 22)
        Me.Rental.TabIndex = 37
        Me.Rental.Tag = ""
        Me.Rental.Text = "0.00"
        Me.Rental.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftDate
        '
        Me.LeftDate.Location = New System.Drawing.Point(117, 235)
        Me.LeftDate.MaxLength = 10
        Me.LeftDate.Name = "LeftDate"
        Me.LeftDate.Size = New System.Drawing.Size(145, 22)
        Me.LeftDate.TabIndex = 36
        Me.LeftDate.Tag = ""
        Me.LeftDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.LeftDate, "The date of the tenant's leave.")
        '
        'RentalDays
        '
        Me.RentalDays.Location = New System.Drawing.Point(219, 298)
        Me.RentalDays.MaxLength = 3
        Me.RentalDays.Name = "RentalDays"
        Me.RentalDays.Size = New System.Drawing.Size(43, 22)
        Me.RentalDays.TabIndex = 40
        Me.RentalDays.Text = "1"
        Me.RentalDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bond
        '
        Me.Bond.BackColor = System.Drawing.SystemColors.Control
        Me.Bond.Enabled = False
        Me.Bond.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Bond.Location = New System.Drawing.Point(117, 383)
        Me.Bond.MaxLength = 10
        Me.Bond.Name = "Bond"
        Me.Bond.ReadOnly = True
        Me.Bond.Size = New System.Drawing.Size(145, 22)
        Me.Bond.TabIndex = 42
        Me.Bond.Tag = ""
        Me.Bond.Text = "0.00"
        Me.Bond.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LastPaymentDate
        '
        Me.LastPaymentDate.Enabled = False
        Me.LastPaymentDate.Location = New System.Drawing.Point(117, 415)
        Me.LastPaymentDate.Name = "LastPaymentDate"
        Me.LastPaymentDate.ReadOnly = True
        Me.LastPaymentDate.Size = New System.Drawing.Size(145, 22)
        Me.LastPaymentDate.TabIndex = 41
        Me.LastPaymentDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SexCombo
        '
        Me.SexCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SexCombo.FormattingEnabled = True
        Me.SexCombo.Items.AddRange(New Object() {"Male", "Female"})
        Me.SexCombo.Location = New System.Drawing.Point(368, 173)
        Me.SexCombo.Name = "SexCombo"
        Me.SexCombo.Size = New System.Drawing.Size(76, 22)
        Me.SexCombo.TabIndex = 43
        '
        'Others
        '
        Me.Others.Location = New System.Drawing.Point(117, 330)
        Me.Others.Multiline = True
        Me.Others.Name = "Others"
        Me.Others.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Others.Size = New System.Drawing.Size(328, 47)
        Me.Others.TabIndex = 44
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(306, 383)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 55)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = "Save"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Discontinue
        '
        Me.Discontinue.AutoSize = True
        Me.Discontinue.BackColor = System.Drawing.Color.Transparent
        Me.Discontinue.ForeColor = System.Drawing.Color.Red
        Me.Discontinue.Location = New System.Drawing.Point(336, 143)
        Me.Discontinue.Name = "Discontinue"
        Me.Discontinue.Size = New System.Drawing.Size(107, 18)
        Me.Discontinue.TabIndex = 47
        Me.Discontinue.Text = "Discontinued"
        Me.Discontinue.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(268, 298)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 23)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "Week(s)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StartDate
        '
        Me.StartDate.CustomFormat = ""
        Me.StartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.StartDate.Location = New System.Drawing.Point(117, 204)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(145, 22)
        Me.StartDate.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.StartDate, "The start date of tenant rental.")
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.Location = New System.Drawing.Point(379, 383)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 55)
        Me.Button9.TabIndex = 51
        Me.Button9.Text = "Exit"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TenantsData
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(498, 454)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.StartDate)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Discontinue)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Others)
        Me.Controls.Add(Me.Bond)
        Me.Controls.Add(Me.LastPaymentDate)
        Me.Controls.Add(Me.SexCombo)
        Me.Controls.Add(Me.RentalDays)
        Me.Controls.Add(Me.WeekCombo)
        Me.Controls.Add(Me.Rental)
        Me.Controls.Add(Me.LeftDate)
        Me.Controls.Add(Me.Telephone2)
        Me.Controls.Add(Me.Telephone1)
        Me.Controls.Add(Me.TenantName)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TenantsData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ALVERO RentalMate Property Management - Tenant Detail"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Telephone2 As System.Windows.Forms.TextBox
    Friend WithEvents Telephone1 As System.Windows.Forms.TextBox
    Friend WithEvents TenantName As System.Windows.Forms.TextBox
    Friend WithEvents WeekCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Rental As System.Windows.Forms.TextBox
    Friend WithEvents LeftDate As System.Windows.Forms.TextBox
    Friend WithEvents RentalDays As System.Windows.Forms.TextBox
    Friend WithEvents Bond As System.Windows.Forms.TextBox
    Friend WithEvents LastPaymentDate As System.Windows.Forms.TextBox
    Friend WithEvents SexCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Others As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Discontinue As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button9 As System.Windows.Forms.Button
End Class

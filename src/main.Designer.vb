<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form 取代 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.DateTimeto = New System.Windows.Forms.DateTimePicker
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.PayToCombo = New System.Windows.Forms.ComboBox
        Me.ReceivedNo = New System.Windows.Forms.TextBox
        Me.PurposeCombo = New System.Windows.Forms.ComboBox
        Me.LastPayDate = New System.Windows.Forms.TextBox
        Me.Notes = New System.Windows.Forms.TextBox
        Me.TheSum = New System.Windows.Forms.TextBox
        Me.ReceivedFromCombo = New System.Windows.Forms.ComboBox
        Me.Amount = New System.Windows.Forms.TextBox
        Me.DateTimePayment = New System.Windows.Forms.DateTimePicker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DateTimefrom = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'DateTimeto
        '
        Me.DateTimeto.CustomFormat = ""
        Me.DateTimeto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeto.Location = New System.Drawing.Point(339, 216)
        Me.DateTimeto.Name = "DateTimeto"
        Me.DateTimeto.Size = New System.Drawing.Size(166, 22)
        Me.DateTimeto.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.DateTimeto, "The end date of this payment.")
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(676, 413)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 55)
        Me.Button3.TabIndex = 56
        Me.Button3.Text = "Print Receipt"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(603, 413)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 55)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "Save Receipt"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(128, 413)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 55)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "New Receipt"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PayToCombo
        '
        Me.PayToCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PayToCombo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayToCombo.FormattingEnabled = True
        Me.PayToCombo.Location = New System.Drawing.Point(128, 183)
        Me.PayToCombo.Name = "PayToCombo"
        Me.PayToCombo.Size = New System.Drawing.Size(255, 22)
        Me.PayToCombo.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.PayToCombo, "Who receive the payment amount.")
        '
        'ReceivedNo
        '
        Me.ReceivedNo.Enabled = False
        Me.ReceivedNo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReceivedNo.Location = New System.Drawing.Point(574, 149)
        Me.ReceivedNo.MaxLength = 10
        Me.ReceivedNo.Name = "ReceivedNo"
        Me.ReceivedNo.ReadOnly = True
        Me.ReceivedNo.Size = New System.Drawing.Size(166, 22)
        Me.ReceivedNo.TabIndex = 32
        Me.ReceivedNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PurposeCombo
        '
        Me.PurposeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PurposeCombo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurposeCombo.FormattingEnabled = True
        Me.PurposeCombo.Items.AddRange(New Object() {"Receive Rental", "Receive Bond", "Others Received", "Return Rental", "Return Bond", "Others Paid"})
        Me.PurposeCombo.Location = New System.Drawing.Point(128, 115)
        Me.PurposeCombo.Name = "PurposeCombo"
        Me.PurposeCombo.Size = New System.Drawing.Size(166, 22)
        Me.PurposeCombo.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.PurposeCombo, "The purpose of this receipt.")
        '
        'LastPayDate
        '
        Me.LastPayDate.Enabled = False
        Me.LastPayDate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastPayDate.ForeColor = System.Drawing.Color.Red
        Me.LastPayDate.Location = New System.Drawing.Point(574, 183)
        Me.LastPayDate.Name = "LastPayDate"
        Me.LastPayDate.ReadOnly = True
        Me.LastPayDate.Size = New System.Drawing.Size(166, 22)
        Me.LastPayDate.TabIndex = 27
        Me.LastPayDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Notes
        '
        Me.Notes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notes.Location = New System.Drawing.Point(128, 335)
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Notes.Size = New System.Drawing.Size(613, 73)
        Me.Notes.TabIndex = 53
        '
        'TheSum
        '
        Me.TheSum.Enabled = False
        Me.TheSum.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TheSum.Location = New System.Drawing.Point(128, 283)
        Me.TheSum.Multiline = True
        Me.TheSum.Name = "TheSum"
        Me.TheSum.ReadOnly = True
        Me.TheSum.Size = New System.Drawing.Size(613, 46)
        Me.TheSum.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.TheSum, "The amount in words.")
        '
        'ReceivedFromCombo
        '
        Me.ReceivedFromCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ReceivedFromCombo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReceivedFromCombo.FormattingEnabled = True
        Me.ReceivedFromCombo.Location = New System.Drawing.Point(128, 149)
        Me.ReceivedFromCombo.Name = "ReceivedFromCombo"
        Me.ReceivedFromCombo.Size = New System.Drawing.Size(255, 22)
        Me.ReceivedFromCombo.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.ReceivedFromCombo, "Who pay this payment amount.")
        '
        'Amount
        '
        Me.Amount.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amount.Location = New System.Drawing.Point(128, 249)
        Me.Amount.MaxLength = 10
        Me.Amount.Name = "Amount"
        Me.Amount.Size = New System.Drawing.Size(166, 22)
        Me.Amount.TabIndex = 52
        Me.Amount.Text = "0.00"
        Me.Amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Amount, "The total amount of this payment.")
        '
        'DateTimePayment
        '
        Me.DateTimePayment.CustomFormat = ""
        Me.DateTimePayment.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePayment.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePayment.Location = New System.Drawing.Point(574, 115)
        Me.DateTimePayment.Name = "DateTimePayment"
        Me.DateTimePayment.Size = New System.Drawing.Size(166, 22)
        Me.DateTimePayment.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.DateTimePayment, "The date of payment in this receipt.")
        '
        'DateTimefrom
        '
        Me.DateTimefrom.CustomFormat = ""
        Me.DateTimefrom.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimefrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimefrom.Location = New System.Drawing.Point(128, 216)
        Me.DateTimefrom.Name = "DateTimefrom"
        Me.DateTimefrom.Size = New System.Drawing.Size(166, 22)
        Me.DateTimefrom.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.DateTimefrom, "The start date of this payment.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(359, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 35)
        Me.Label1.TabIndex = 61
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(429, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 18)
        Me.Label2.TabIndex = 62
        '
        'main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(798, 476)
        Me.Controls.Add(Me.DateTimefrom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePayment)
        Me.Controls.Add(Me.DateTimeto)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PayToCombo)
        Me.Controls.Add(Me.ReceivedNo)
        Me.Controls.Add(Me.PurposeCombo)
        Me.Controls.Add(Me.LastPayDate)
        Me.Controls.Add(Me.Notes)
        Me.Controls.Add(Me.TheSum)
        Me.Controls.Add(Me.ReceivedFromCombo)
        Me.Controls.Add(Me.Amount)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ALVERO RentalMate Property Management - Rental Receipt"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimeto As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PayToCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ReceivedNo As System.Windows.Forms.TextBox
    Friend WithEvents PurposeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents LastPayDate As System.Windows.Forms.TextBox
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents TheSum As System.Windows.Forms.TextBox
    Friend WithEvents ReceivedFromCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Amount As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePayment As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimefrom As System.Windows.Forms.DateTimePicker

End Class

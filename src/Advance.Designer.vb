<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Advance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Advance))
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Total = New System.Windows.Forms.TextBox
        Me.DateTimefrom = New System.Windows.Forms.DateTimePicker
        Me.DateTimeto = New System.Windows.Forms.DateTimePicker
        Me.PrintButn = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(141, 363)
        Me.TextBox2.MaxLength = 10
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(166, 22)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = "0.00"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(141, 328)
        Me.TextBox1.MaxLength = 10
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(166, 22)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "0.00"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Total
        '
        Me.Total.BackColor = System.Drawing.Color.DarkRed
        Me.Total.ForeColor = System.Drawing.Color.White
        Me.Total.Location = New System.Drawing.Point(141, 293)
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Size = New System.Drawing.Size(166, 22)
        Me.Total.TabIndex = 2
        Me.Total.Text = "0.00"
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimefrom
        '
        Me.DateTimefrom.CustomFormat = ""
        Me.DateTimefrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimefrom.Location = New System.Drawing.Point(141, 258)
        Me.DateTimefrom.Name = "DateTimefrom"
        Me.DateTimefrom.Size = New System.Drawing.Size(127, 22)
        Me.DateTimefrom.TabIndex = 0
        '
        'DateTimeto
        '
        Me.DateTimeto.CustomFormat = ""
        Me.DateTimeto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeto.Location = New System.Drawing.Point(325, 258)
        Me.DateTimeto.Name = "DateTimeto"
        Me.DateTimeto.Size = New System.Drawing.Size(127, 22)
        Me.DateTimeto.TabIndex = 1
        '
        'PrintButn
        '
        Me.PrintButn.Image = CType(resources.GetObject("PrintButn.Image"), System.Drawing.Image)
        Me.PrintButn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PrintButn.Location = New System.Drawing.Point(325, 331)
        Me.PrintButn.Name = "PrintButn"
        Me.PrintButn.Size = New System.Drawing.Size(67, 55)
        Me.PrintButn.TabIndex = 5
        Me.PrintButn.Text = "Get Report"
        Me.PrintButn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintButn.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.Location = New System.Drawing.Point(398, 331)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 55)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "Exit"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Advance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(498, 454)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.PrintButn)
        Me.Controls.Add(Me.DateTimeto)
        Me.Controls.Add(Me.DateTimefrom)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Total)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Advance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ALVERO RentalMate Property Management - Report"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Total As System.Windows.Forms.TextBox
    Friend WithEvents DateTimefrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimeto As System.Windows.Forms.DateTimePicker
    Friend WithEvents PrintButn As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
End Class

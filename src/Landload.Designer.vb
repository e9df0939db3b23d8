<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Landload
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Landload))
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PrintButn = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(129, 288)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(349, 22)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "Test"
        '
        'PrintButn
        '
        Me.PrintButn.Image = CType(resources.GetObject("PrintButn.Image"), System.Drawing.Image)
        Me.PrintButn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PrintButn.Location = New System.Drawing.Point(340, 371)
        Me.PrintButn.Name = "PrintButn"
        Me.PrintButn.Size = New System.Drawing.Size(67, 55)
        Me.PrintButn.TabIndex = 2
        Me.PrintButn.Text = "Save change"
        Me.PrintButn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintButn.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.Location = New System.Drawing.Point(413, 371)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 55)
        Me.Button9.TabIndex = 68
        Me.Button9.Text = "Exit"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Landload
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(498, 454)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.PrintButn)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Landload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ALVERO RentalMate Property Management - Landlord "
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PrintButn As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
End Class

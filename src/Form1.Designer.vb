<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn10 = New System.Windows.Forms.Button()
        Me.btn11 = New System.Windows.Forms.Button()
        Me.btn12 = New System.Windows.Forms.Button()
        Me.btn13 = New System.Windows.Forms.Button()
        Me.btn14 = New System.Windows.Forms.Button()
        Me.btn15 = New System.Windows.Forms.Button()
        Me.btn16 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btn1.Location = New System.Drawing.Point(12, 12)
        Me.btn1.Size = New System.Drawing.Size(50, 50)
        Me.btn2.Location = New System.Drawing.Point(68, 12)
        Me.btn2.Size = New System.Drawing.Size(50, 50)
        Me.btn3.Location = New System.Drawing.Point(124, 12)
        Me.btn3.Size = New System.Drawing.Size(50, 50)
        Me.btn4.Location = New System.Drawing.Point(180, 12)
        Me.btn4.Size = New System.Drawing.Size(50, 50)
        Me.btn5.Location = New System.Drawing.Point(12, 68)
        Me.btn5.Size = New System.Drawing.Size(50, 50)
        Me.btn6.Location = New System.Drawing.Point(68, 68)
        Me.btn6.Size = New System.Drawing.Size(50, 50)
        Me.btn7.Location = New System.Drawing.Point(124, 68)
        Me.btn7.Size = New System.Drawing.Size(50, 50)
        Me.btn8.Location = New System.Drawing.Point(180, 68)
        Me.btn8.Size = New System.Drawing.Size(50, 50)
        Me.btn9.Location = New System.Drawing.Point(12, 124)
        Me.btn9.Size = New System.Drawing.Size(50, 50)
        Me.btn10.Location = New System.Drawing.Point(68, 124)
        Me.btn10.Size = New System.Drawing.Size(50, 50)
        Me.btn11.Location = New System.Drawing.Point(124, 124)
        Me.btn11.Size = New System.Drawing.Size(50, 50)
        Me.btn12.Location = New System.Drawing.Point(180, 124)
        Me.btn12.Size = New System.Drawing.Size(50, 50)
        Me.btn13.Location = New System.Drawing.Point(12, 180)
        Me.btn13.Size = New System.Drawing.Size(50, 50)
        Me.btn14.Location = New System.Drawing.Point(68, 180)
        Me.btn14.Size = New System.Drawing.Size(50, 50)
        Me.btn15.Location = New System.Drawing.Point(124, 180)
        Me.btn15.Size = New System.Drawing.Size(50, 50)
        Me.btn16.Location = New System.Drawing.Point(180, 180)
        Me.btn16.Size = New System.Drawing.Size(50, 50)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.ToolStripStatusLabel1.Text = "Ходове: 0"
        Me.ClientSize = New System.Drawing.Size(242, 264)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btn16)
        Me.Controls.Add(Me.btn15)
        Me.Controls.Add(Me.btn14)
        Me.Controls.Add(Me.btn13)
        Me.Controls.Add(Me.btn12)
        Me.Controls.Add(Me.btn11)
        Me.Controls.Add(Me.btn10)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Text = "Игра 15"
    End Sub

    Friend WithEvents btn1 As Button
    Friend WithEvents btn2 As Button
    Friend WithEvents btn3 As Button
    Friend WithEvents btn4 As Button
    Friend WithEvents btn5 As Button
    Friend WithEvents btn6 As Button
    Friend WithEvents btn7 As Button
    Friend WithEvents btn8 As Button
    Friend WithEvents btn9 As Button
    Friend WithEvents btn10 As Button
    Friend WithEvents btn11 As Button
    Friend WithEvents btn12 As Button
    Friend WithEvents btn13 As Button
    Friend WithEvents btn14 As Button
    Friend WithEvents btn15 As Button
    Friend WithEvents btn16 As Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Host_Your_Server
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ServerPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ServerPortTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ServerIPTextbox = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.LabelEM = New System.Windows.Forms.Label()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.LabelUN = New System.Windows.Forms.Label()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SendButton = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Khaki
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(632, 296)
        Me.Panel1.TabIndex = 10
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Peru
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.ServerPasswordTextBox)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.ServerPortTextBox)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.ServerIPTextbox)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Controls.Add(Me.LabelEM)
        Me.Panel2.Controls.Add(Me.EmailTextBox)
        Me.Panel2.Controls.Add(Me.LabelUN)
        Me.Panel2.Controls.Add(Me.NameTextBox)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.SendButton)
        Me.Panel2.Location = New System.Drawing.Point(10, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(610, 274)
        Me.Panel2.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 241)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(439, 16)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "*Note: Only correct server(Dedicated) details will be host here."
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(227, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 14)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "*Server Password:"
        '
        'ServerPasswordTextBox
        '
        Me.ServerPasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ServerPasswordTextBox.Location = New System.Drawing.Point(227, 187)
        Me.ServerPasswordTextBox.Name = "ServerPasswordTextBox"
        Me.ServerPasswordTextBox.Size = New System.Drawing.Size(228, 22)
        Me.ServerPasswordTextBox.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 14)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "*Server Port:"
        '
        'ServerPortTextBox
        '
        Me.ServerPortTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ServerPortTextBox.Location = New System.Drawing.Point(16, 187)
        Me.ServerPortTextBox.Name = "ServerPortTextBox"
        Me.ServerPortTextBox.Size = New System.Drawing.Size(166, 22)
        Me.ServerPortTextBox.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(441, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 14)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "*Server IP Address:"
        '
        'ServerIPTextbox
        '
        Me.ServerIPTextbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ServerIPTextbox.Location = New System.Drawing.Point(444, 113)
        Me.ServerIPTextbox.Name = "ServerIPTextbox"
        Me.ServerIPTextbox.Size = New System.Drawing.Size(145, 22)
        Me.ServerIPTextbox.TabIndex = 23
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.Location = New System.Drawing.Point(0, 42)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(610, 4)
        Me.Panel4.TabIndex = 20
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = Global.TorneNix.My.Resources.Resources.Homecoming_bord_removebg_preview
        Me.PictureBox5.Location = New System.Drawing.Point(149, 11)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(282, 27)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 20
        Me.PictureBox5.TabStop = False
        '
        'LabelEM
        '
        Me.LabelEM.BackColor = System.Drawing.Color.Transparent
        Me.LabelEM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEM.ForeColor = System.Drawing.Color.Black
        Me.LabelEM.Location = New System.Drawing.Point(251, 96)
        Me.LabelEM.Name = "LabelEM"
        Me.LabelEM.Size = New System.Drawing.Size(61, 14)
        Me.LabelEM.TabIndex = 15
        Me.LabelEM.Text = "*Email:"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.EmailTextBox.Location = New System.Drawing.Point(251, 113)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(166, 22)
        Me.EmailTextBox.TabIndex = 14
        '
        'LabelUN
        '
        Me.LabelUN.BackColor = System.Drawing.Color.Transparent
        Me.LabelUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelUN.ForeColor = System.Drawing.Color.Black
        Me.LabelUN.Location = New System.Drawing.Point(16, 96)
        Me.LabelUN.Name = "LabelUN"
        Me.LabelUN.Size = New System.Drawing.Size(187, 14)
        Me.LabelUN.TabIndex = 13
        Me.LabelUN.Text = "*Multiplayer Name: "
        '
        'NameTextBox
        '
        Me.NameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.NameTextBox.Location = New System.Drawing.Point(16, 113)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(187, 22)
        Me.NameTextBox.TabIndex = 12
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(0, 44)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(610, 32)
        Me.Panel3.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(610, 32)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Host Your Own IGI-2 Server"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SendButton
        '
        Me.SendButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.SendButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SendButton.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.SendButton.FlatAppearance.BorderSize = 2
        Me.SendButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SendButton.ForeColor = System.Drawing.Color.White
        Me.SendButton.Location = New System.Drawing.Point(491, 162)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(98, 47)
        Me.SendButton.TabIndex = 5
        Me.SendButton.Text = "Send"
        Me.SendButton.UseVisualStyleBackColor = False
        '
        'Host_Your_Server
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 296)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Host_Your_Server"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Host Your Own Server"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents ServerPasswordTextBox As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ServerPortTextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ServerIPTextbox As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents LabelEM As Label
    Friend WithEvents EmailTextBox As TextBox
    Friend WithEvents LabelUN As Label
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents SendButton As Button
    Friend WithEvents Label1 As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisterForm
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
        Me.LabelLN = New System.Windows.Forms.Label()
        Me.TextBoxLastname = New System.Windows.Forms.TextBox()
        Me.LabelFN = New System.Windows.Forms.Label()
        Me.TextBoxFirstname = New System.Windows.Forms.TextBox()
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
        Me.Panel1.Size = New System.Drawing.Size(347, 305)
        Me.Panel1.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Peru
        Me.Panel2.Controls.Add(Me.LabelLN)
        Me.Panel2.Controls.Add(Me.TextBoxLastname)
        Me.Panel2.Controls.Add(Me.LabelFN)
        Me.Panel2.Controls.Add(Me.TextBoxFirstname)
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
        Me.Panel2.Size = New System.Drawing.Size(327, 283)
        Me.Panel2.TabIndex = 6
        '
        'LabelLN
        '
        Me.LabelLN.AutoSize = True
        Me.LabelLN.BackColor = System.Drawing.Color.Transparent
        Me.LabelLN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelLN.ForeColor = System.Drawing.Color.Black
        Me.LabelLN.Location = New System.Drawing.Point(190, 88)
        Me.LabelLN.Name = "LabelLN"
        Me.LabelLN.Size = New System.Drawing.Size(86, 15)
        Me.LabelLN.TabIndex = 26
        Me.LabelLN.Text = "*Last Name:"
        '
        'TextBoxLastname
        '
        Me.TextBoxLastname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxLastname.Location = New System.Drawing.Point(190, 108)
        Me.TextBoxLastname.Name = "TextBoxLastname"
        Me.TextBoxLastname.Size = New System.Drawing.Size(99, 22)
        Me.TextBoxLastname.TabIndex = 25
        '
        'LabelFN
        '
        Me.LabelFN.AutoSize = True
        Me.LabelFN.BackColor = System.Drawing.Color.Transparent
        Me.LabelFN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelFN.ForeColor = System.Drawing.Color.Black
        Me.LabelFN.Location = New System.Drawing.Point(38, 88)
        Me.LabelFN.Name = "LabelFN"
        Me.LabelFN.Size = New System.Drawing.Size(87, 15)
        Me.LabelFN.TabIndex = 24
        Me.LabelFN.Text = "*First Name:"
        '
        'TextBoxFirstname
        '
        Me.TextBoxFirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxFirstname.Location = New System.Drawing.Point(38, 106)
        Me.TextBoxFirstname.Name = "TextBoxFirstname"
        Me.TextBoxFirstname.Size = New System.Drawing.Size(135, 22)
        Me.TextBoxFirstname.TabIndex = 23
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.Location = New System.Drawing.Point(0, 43)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(327, 4)
        Me.Panel4.TabIndex = 20
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.Homecoming_bord_removebg_preview
        Me.PictureBox5.Location = New System.Drawing.Point(55, 10)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(200, 27)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 20
        Me.PictureBox5.TabStop = False
        '
        'LabelEM
        '
        Me.LabelEM.BackColor = System.Drawing.Color.Transparent
        Me.LabelEM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEM.ForeColor = System.Drawing.Color.Black
        Me.LabelEM.Location = New System.Drawing.Point(38, 179)
        Me.LabelEM.Name = "LabelEM"
        Me.LabelEM.Size = New System.Drawing.Size(146, 14)
        Me.LabelEM.TabIndex = 15
        Me.LabelEM.Text = "*Email:"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.EmailTextBox.Location = New System.Drawing.Point(38, 196)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(251, 22)
        Me.EmailTextBox.TabIndex = 14
        '
        'LabelUN
        '
        Me.LabelUN.BackColor = System.Drawing.Color.Transparent
        Me.LabelUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelUN.ForeColor = System.Drawing.Color.Black
        Me.LabelUN.Location = New System.Drawing.Point(38, 138)
        Me.LabelUN.Name = "LabelUN"
        Me.LabelUN.Size = New System.Drawing.Size(251, 14)
        Me.LabelUN.TabIndex = 13
        Me.LabelUN.Text = "*Multiplayer Name: "
        '
        'NameTextBox
        '
        Me.NameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.NameTextBox.Location = New System.Drawing.Point(38, 154)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(251, 22)
        Me.NameTextBox.TabIndex = 12
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(0, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(327, 32)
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
        Me.Label3.Size = New System.Drawing.Size(327, 32)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Sign Up"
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
        Me.SendButton.Location = New System.Drawing.Point(38, 232)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(120, 36)
        Me.SendButton.TabIndex = 5
        Me.SendButton.Text = "Sign Up"
        Me.SendButton.UseVisualStyleBackColor = False
        '
        'RegisterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 305)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "RegisterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sign Up"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents LabelEM As Label
    Friend WithEvents EmailTextBox As TextBox
    Friend WithEvents LabelUN As Label
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents SendButton As Button
    Friend WithEvents LabelLN As Label
    Friend WithEvents TextBoxLastname As TextBox
    Friend WithEvents LabelFN As Label
    Friend WithEvents TextBoxFirstname As TextBox
End Class

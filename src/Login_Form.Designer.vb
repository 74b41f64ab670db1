<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login_Form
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
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.SignUpButton = New System.Windows.Forms.Button()
        Me.ContactButton = New System.Windows.Forms.Button()
        Me.NameChangeButton = New System.Windows.Forms.Button()
        Me.HostServerButton = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Khaki
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(347, 285)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Peru
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.SignUpButton)
        Me.Panel2.Controls.Add(Me.ContactButton)
        Me.Panel2.Controls.Add(Me.NameChangeButton)
        Me.Panel2.Controls.Add(Me.HostServerButton)
        Me.Panel2.Location = New System.Drawing.Point(10, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(327, 263)
        Me.Panel2.TabIndex = 0
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.Homecoming_bord_removebg_preview
        Me.PictureBox5.Location = New System.Drawing.Point(55, 10)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(200, 27)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.Location = New System.Drawing.Point(0, 43)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(327, 4)
        Me.Panel4.TabIndex = 0
        '
        'SignUpButton
        '
        Me.SignUpButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.SignUpButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SignUpButton.ForeColor = System.Drawing.Color.White
        Me.SignUpButton.Location = New System.Drawing.Point(38, 62)
        Me.SignUpButton.Name = "SignUpButton"
        Me.SignUpButton.Size = New System.Drawing.Size(251, 40)
        Me.SignUpButton.TabIndex = 1
        Me.SignUpButton.Text = "Sign Up"
        Me.SignUpButton.UseVisualStyleBackColor = False
        '
        'ContactButton
        '
        Me.ContactButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ContactButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ContactButton.ForeColor = System.Drawing.Color.White
        Me.ContactButton.Location = New System.Drawing.Point(38, 110)
        Me.ContactButton.Name = "ContactButton"
        Me.ContactButton.Size = New System.Drawing.Size(251, 40)
        Me.ContactButton.TabIndex = 2
        Me.ContactButton.Text = "Contact Us"
        Me.ContactButton.UseVisualStyleBackColor = False
        '
        'NameChangeButton
        '
        Me.NameChangeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.NameChangeButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NameChangeButton.ForeColor = System.Drawing.Color.White
        Me.NameChangeButton.Location = New System.Drawing.Point(38, 158)
        Me.NameChangeButton.Name = "NameChangeButton"
        Me.NameChangeButton.Size = New System.Drawing.Size(251, 40)
        Me.NameChangeButton.TabIndex = 3
        Me.NameChangeButton.Text = "Change Name"
        Me.NameChangeButton.UseVisualStyleBackColor = False
        '
        'HostServerButton
        '
        Me.HostServerButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.HostServerButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HostServerButton.ForeColor = System.Drawing.Color.White
        Me.HostServerButton.Location = New System.Drawing.Point(38, 206)
        Me.HostServerButton.Name = "HostServerButton"
        Me.HostServerButton.Size = New System.Drawing.Size(251, 40)
        Me.HostServerButton.TabIndex = 4
        Me.HostServerButton.Text = "Host Your Server"
        Me.HostServerButton.UseVisualStyleBackColor = False
        '
        'Login_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 285)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Login_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorneNix"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents SignUpButton As Button
    Friend WithEvents ContactButton As Button
    Friend WithEvents NameChangeButton As Button
    Friend WithEvents HostServerButton As Button
End Class

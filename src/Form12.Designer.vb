<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form12))
        Me.Button6 = New System.Windows.Forms.Button()
        Me.repolist = New System.Windows.Forms.ListBox()
        Me.updateslst = New System.Windows.Forms.ListBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.serverlst = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.serverrep = New System.Windows.Forms.ListBox()
        Me.connectlbl = New System.Windows.Forms.Label()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(297, 1185)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(378, 50)
        Me.Button6.TabIndex = 74
        Me.Button6.Text = "Update repo"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'repolist
        '
        Me.repolist.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.repolist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.repolist.FormattingEnabled = True
        Me.repolist.ItemHeight = 29
        Me.repolist.Location = New System.Drawing.Point(147, 678)
        Me.repolist.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.repolist.Name = "repolist"
        Me.repolist.Size = New System.Drawing.Size(681, 468)
        Me.repolist.TabIndex = 73
        '
        'updateslst
        '
        Me.updateslst.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.updateslst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateslst.FormattingEnabled = True
        Me.updateslst.ItemHeight = 29
        Me.updateslst.Location = New System.Drawing.Point(147, 185)
        Me.updateslst.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.updateslst.Name = "updateslst"
        Me.updateslst.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.updateslst.Size = New System.Drawing.Size(681, 468)
        Me.updateslst.Sorted = True
        Me.updateslst.TabIndex = 72
        '
        'Button8
        '
        Me.Button8.BackgroundImage = CType(resources.GetObject("Button8.BackgroundImage"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(1527, -137)
        Me.Button8.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(152, 65)
        Me.Button8.TabIndex = 71
        Me.Button8.Text = "disconnect"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(1527, -229)
        Me.Button7.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(152, 66)
        Me.Button7.TabIndex = 70
        Me.Button7.Text = "connect"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'serverlst
        '
        Me.serverlst.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.serverlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serverlst.FormattingEnabled = True
        Me.serverlst.ItemHeight = 29
        Me.serverlst.Location = New System.Drawing.Point(933, 186)
        Me.serverlst.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.serverlst.Name = "serverlst"
        Me.serverlst.Size = New System.Drawing.Size(937, 468)
        Me.serverlst.TabIndex = 69
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(1195, -137)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 25)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(578, -137)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 25)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "username"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox3.Location = New System.Drawing.Point(1003, -207)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox3.Size = New System.Drawing.Size(457, 29)
        Me.TextBox3.TabIndex = 66
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox2.Location = New System.Drawing.Point(455, -207)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(457, 29)
        Me.TextBox2.TabIndex = 65
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.DarkBlue
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(51, -137)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 25)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Server address"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox1.Location = New System.Drawing.Point(-44, -212)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(457, 29)
        Me.TextBox1.TabIndex = 63
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(1931, 114)
        Me.Button10.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(138, 42)
        Me.Button10.TabIndex = 83
        Me.Button10.Text = "Disconnect"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackgroundImage = CType(resources.GetObject("Button9.BackgroundImage"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(1931, 42)
        Me.Button9.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(138, 42)
        Me.Button9.TabIndex = 82
        Me.Button9.Text = "Connect"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1584, 116)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 33)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Password"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(858, 116)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 33)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "username"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox4.Location = New System.Drawing.Point(1414, 48)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox4.Size = New System.Drawing.Size(457, 29)
        Me.TextBox4.TabIndex = 78
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox5.Location = New System.Drawing.Point(708, 48)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(457, 29)
        Me.TextBox5.TabIndex = 77
        Me.TextBox5.Text = "root"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(215, 124)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 33)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "server ip"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox6.Location = New System.Drawing.Point(22, 48)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(457, 29)
        Me.TextBox6.TabIndex = 75
        Me.TextBox6.Text = "192.168.1.2"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(1925, 186)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(350, 657)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "Label7"
        '
        'serverrep
        '
        Me.serverrep.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.serverrep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serverrep.FormattingEnabled = True
        Me.serverrep.ItemHeight = 29
        Me.serverrep.Location = New System.Drawing.Point(933, 678)
        Me.serverrep.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.serverrep.Name = "serverrep"
        Me.serverrep.Size = New System.Drawing.Size(937, 468)
        Me.serverrep.TabIndex = 85
        '
        'connectlbl
        '
        Me.connectlbl.AutoSize = True
        Me.connectlbl.Location = New System.Drawing.Point(2151, 94)
        Me.connectlbl.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.connectlbl.Name = "connectlbl"
        Me.connectlbl.Size = New System.Drawing.Size(71, 25)
        Me.connectlbl.TabIndex = 86
        Me.connectlbl.Text = "Label8"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(11, 426)
        Me.Button1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 48)
        Me.Button1.TabIndex = 87
        Me.Button1.Text = "...."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(840, 426)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 50)
        Me.Button3.TabIndex = 89
        Me.Button3.Text = ">>>"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(1104, 1185)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(378, 50)
        Me.Button2.TabIndex = 90
        Me.Button2.Text = "Update TeldeVik xml"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(1736, 1185)
        Me.Button4.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(138, 42)
        Me.Button4.TabIndex = 91
        Me.Button4.Text = "Winscp"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Form12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ClientSize = New System.Drawing.Size(1924, 1044)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.connectlbl)
        Me.Controls.Add(Me.serverrep)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.repolist)
        Me.Controls.Add(Me.updateslst)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.serverlst)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.ForeColor = System.Drawing.Color.OldLace
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Name = "Form12"
        Me.Text = "TeldeVik update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents repolist As System.Windows.Forms.ListBox
    Friend WithEvents updateslst As System.Windows.Forms.ListBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents serverlst As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents serverrep As System.Windows.Forms.ListBox
    Friend WithEvents connectlbl As System.Windows.Forms.Label
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class

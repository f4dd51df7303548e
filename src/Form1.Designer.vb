<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.LocalIPtb = New System.Windows.Forms.TextBox()
        Me.WirelessIPtb = New System.Windows.Forms.TextBox()
        Me.LocalOnOffBtn = New System.Windows.Forms.Button()
        Me.WireOnOffBtn = New System.Windows.Forms.Button()
        Me.IPLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LocalGoBtn = New System.Windows.Forms.Button()
        Me.WireGoBtn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WinXPRadBtn = New System.Windows.Forms.RadioButton()
        Me.Win7RadBtn = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.localdhcpbtn = New System.Windows.Forms.Button()
        Me.wiredhcpbtn = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.WinXPProRadBtn = New System.Windows.Forms.RadioButton()
        Me.DonateButton = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.NameLabel.Location = New System.Drawing.Point(12, 34)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(62, 26)
        Me.NameLabel.TabIndex = 2
        Me.NameLabel.Text = "label"
        '
        'LocalIPtb
        '
        Me.LocalIPtb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocalIPtb.Location = New System.Drawing.Point(185, 166)
        Me.LocalIPtb.Name = "LocalIPtb"
        Me.LocalIPtb.Size = New System.Drawing.Size(133, 26)
        Me.LocalIPtb.TabIndex = 4
        '
        'WirelessIPtb
        '
        Me.WirelessIPtb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WirelessIPtb.Location = New System.Drawing.Point(185, 204)
        Me.WirelessIPtb.Name = "WirelessIPtb"
        Me.WirelessIPtb.Size = New System.Drawing.Size(133, 26)
        Me.WirelessIPtb.TabIndex = 5
        '
        'LocalOnOffBtn
        '
        Me.LocalOnOffBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocalOnOffBtn.Location = New System.Drawing.Point(17, 292)
        Me.LocalOnOffBtn.Name = "LocalOnOffBtn"
        Me.LocalOnOffBtn.Size = New System.Drawing.Size(93, 42)
        Me.LocalOnOffBtn.TabIndex = 6
        Me.LocalOnOffBtn.Text = "Local"
        Me.LocalOnOffBtn.UseVisualStyleBackColor = True
        '
        'WireOnOffBtn
        '
        Me.WireOnOffBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WireOnOffBtn.Location = New System.Drawing.Point(116, 292)
        Me.WireOnOffBtn.Name = "WireOnOffBtn"
        Me.WireOnOffBtn.Size = New System.Drawing.Size(93, 42)
        Me.WireOnOffBtn.TabIndex = 7
        Me.WireOnOffBtn.Text = "Wireless"
        Me.WireOnOffBtn.UseVisualStyleBackColor = True
        '
        'IPLabel
        '
        Me.IPLabel.AutoSize = True
        Me.IPLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPLabel.Location = New System.Drawing.Point(18, 64)
        Me.IPLabel.Name = "IPLabel"
        Me.IPLabel.Size = New System.Drawing.Size(42, 20)
        Me.IPLabel.TabIndex = 12
        Me.IPLabel.Text = "label"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 172)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 20)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Set local IP address to "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 207)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Set Wireless IP to "
        '
        'LocalGoBtn
        '
        Me.LocalGoBtn.Location = New System.Drawing.Point(386, 166)
        Me.LocalGoBtn.Name = "LocalGoBtn"
        Me.LocalGoBtn.Size = New System.Drawing.Size(55, 26)
        Me.LocalGoBtn.TabIndex = 15
        Me.LocalGoBtn.Text = "Go"
        Me.LocalGoBtn.UseVisualStyleBackColor = True
        '
        'WireGoBtn
        '
        Me.WireGoBtn.Location = New System.Drawing.Point(386, 204)
        Me.WireGoBtn.Name = "WireGoBtn"
        Me.WireGoBtn.Size = New System.Drawing.Size(55, 26)
        Me.WireGoBtn.TabIndex = 16
        Me.WireGoBtn.Text = "Go"
        Me.WireGoBtn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 245)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(332, 40)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Use the buttons below to toggle your network " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "connections on and off"
        '
        'WinXPRadBtn
        '
        Me.WinXPRadBtn.AutoSize = True
        Me.WinXPRadBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WinXPRadBtn.Location = New System.Drawing.Point(37, 128)
        Me.WinXPRadBtn.Name = "WinXPRadBtn"
        Me.WinXPRadBtn.Size = New System.Drawing.Size(141, 20)
        Me.WinXPRadBtn.TabIndex = 19
        Me.WinXPRadBtn.TabStop = True
        Me.WinXPRadBtn.Text = "Windows XP Home"
        Me.WinXPRadBtn.UseVisualStyleBackColor = True
        '
        'Win7RadBtn
        '
        Me.Win7RadBtn.AutoSize = True
        Me.Win7RadBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Win7RadBtn.Location = New System.Drawing.Point(324, 128)
        Me.Win7RadBtn.Name = "Win7RadBtn"
        Me.Win7RadBtn.Size = New System.Drawing.Size(91, 20)
        Me.Win7RadBtn.TabIndex = 20
        Me.Win7RadBtn.TabStop = True
        Me.Win7RadBtn.Text = "Windows 7"
        Me.Win7RadBtn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 20)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Label4"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(362, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 26)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "Refresh IP"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'localdhcpbtn
        '
        Me.localdhcpbtn.Location = New System.Drawing.Point(324, 168)
        Me.localdhcpbtn.Name = "localdhcpbtn"
        Me.localdhcpbtn.Size = New System.Drawing.Size(56, 23)
        Me.localdhcpbtn.TabIndex = 27
        Me.localdhcpbtn.Text = "DHCP"
        Me.localdhcpbtn.UseVisualStyleBackColor = True
        '
        'wiredhcpbtn
        '
        Me.wiredhcpbtn.Location = New System.Drawing.Point(324, 205)
        Me.wiredhcpbtn.Name = "wiredhcpbtn"
        Me.wiredhcpbtn.Size = New System.Drawing.Size(56, 23)
        Me.wiredhcpbtn.TabIndex = 28
        Me.wiredhcpbtn.Text = "DHCP"
        Me.wiredhcpbtn.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(449, 24)
        Me.MenuStrip1.TabIndex = 29
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.BriviTec
        Me.PictureBox1.Location = New System.Drawing.Point(37, 340)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(368, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'WinXPProRadBtn
        '
        Me.WinXPProRadBtn.AutoSize = True
        Me.WinXPProRadBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WinXPProRadBtn.Location = New System.Drawing.Point(184, 128)
        Me.WinXPProRadBtn.Name = "WinXPProRadBtn"
        Me.WinXPProRadBtn.Size = New System.Drawing.Size(125, 20)
        Me.WinXPProRadBtn.TabIndex = 30
        Me.WinXPProRadBtn.TabStop = True
        Me.WinXPProRadBtn.Text = "Windows XP Pro"
        Me.WinXPProRadBtn.UseVisualStyleBackColor = True
        '
        'DonateButton
        '
        Me.DonateButton.BackgroundImage = CType(resources.GetObject("DonateButton.BackgroundImage"), System.Drawing.Image)
        Me.DonateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DonateButton.Location = New System.Drawing.Point(362, 301)
        Me.DonateButton.Name = "DonateButton"
        Me.DonateButton.Size = New System.Drawing.Size(79, 33)
        Me.DonateButton.TabIndex = 31
        Me.DonateButton.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 416)
        Me.Controls.Add(Me.DonateButton)
        Me.Controls.Add(Me.WinXPProRadBtn)
        Me.Controls.Add(Me.wiredhcpbtn)
        Me.Controls.Add(Me.localdhcpbtn)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Win7RadBtn)
        Me.Controls.Add(Me.WinXPRadBtn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.WireGoBtn)
        Me.Controls.Add(Me.LocalGoBtn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.IPLabel)
        Me.Controls.Add(Me.WireOnOffBtn)
        Me.Controls.Add(Me.LocalOnOffBtn)
        Me.Controls.Add(Me.WirelessIPtb)
        Me.Controls.Add(Me.LocalIPtb)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Windows IP Changer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents LocalIPtb As System.Windows.Forms.TextBox
    Friend WithEvents WirelessIPtb As System.Windows.Forms.TextBox
    Friend WithEvents LocalOnOffBtn As System.Windows.Forms.Button
    Friend WithEvents WireOnOffBtn As System.Windows.Forms.Button
    Friend WithEvents IPLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LocalGoBtn As System.Windows.Forms.Button
    Friend WithEvents WireGoBtn As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WinXPRadBtn As System.Windows.Forms.RadioButton
    Friend WithEvents Win7RadBtn As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents localdhcpbtn As System.Windows.Forms.Button
    Friend WithEvents wiredhcpbtn As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WinXPProRadBtn As System.Windows.Forms.RadioButton
    Friend WithEvents DonateButton As System.Windows.Forms.Button

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Phaser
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

    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents onOff As System.Windows.Forms.MenuItem
    Friend WithEvents help As System.Windows.Forms.MenuItem
    Friend WithEvents fire As System.Windows.Forms.Button
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents powerDown As System.Windows.Forms.Button
    Friend WithEvents powerUp As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    'Do not modify the following code in the code editor. The Windows Form Designer
    'can modify it.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Phaser))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.onOff = New System.Windows.Forms.MenuItem
        Me.help = New System.Windows.Forms.MenuItem
        Me.fire = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.powerDown = New System.Windows.Forms.Button
        Me.powerUp = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.onOff)
        Me.mainMenu1.MenuItems.Add(Me.help)
        '
        'onOff
        '
        Me.onOff.Text = "On/Off"
        '
        'help
        '
        Me.help.Text = "About"
        '
        'fire
        '
        Me.fire.BackColor = System.Drawing.SystemColors.GrayText
        Me.fire.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.fire.Location = New System.Drawing.Point(102, 349)
        Me.fire.Name = "fire"
        Me.fire.Size = New System.Drawing.Size(275, 81)
        Me.fire.TabIndex = 0
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 498)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(480, 38)
        Me.StatusBar1.Text = "Phaser Deactivated"
        '
        'powerDown
        '
        Me.powerDown.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.powerDown.Location = New System.Drawing.Point(102, 234)
        Me.powerDown.Name = "powerDown"
        Me.powerDown.Size = New System.Drawing.Size(97, 80)
        Me.powerDown.TabIndex = 2
        '
        'powerUp
        '
        Me.powerUp.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.powerUp.Location = New System.Drawing.Point(280, 234)
        Me.powerUp.Name = "powerUp"
        Me.powerUp.Size = New System.Drawing.Size(97, 80)
        Me.powerUp.TabIndex = 3
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(256, 64)
        Me.ImageList1.Images.Clear()
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource10"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource11"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource12"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource13"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource14"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource15"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource16"), System.Drawing.Image))
        '
        'PictureBox1
        '
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Location = New System.Drawing.Point(40, 54)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Phaser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.WindowText
        Me.ClientSize = New System.Drawing.Size(480, 536)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.powerUp)
        Me.Controls.Add(Me.powerDown)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.fire)
        Me.ForeColor = System.Drawing.SystemColors.Info
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 52)
        Me.Menu = Me.mainMenu1
        Me.Name = "Phaser"
        Me.Text = "ST Phaser"
        Me.ResumeLayout(False)

    End Sub

End Class

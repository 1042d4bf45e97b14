<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.tb1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb3 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb4 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb5 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb6 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb7 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb8 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb9 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tb10 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.pb1 = New System.Windows.Forms.PictureBox
        Me.tbTooltip1 = New System.Windows.Forms.TextBox
        Me.llIcon = New System.Windows.Forms.Label
        Me.llMouseClickAction = New System.Windows.Forms.Label
        Me.llMouseHoverTooltip = New System.Windows.Forms.Label
        Me.cbStartup = New System.Windows.Forms.CheckBox
        Me.pb2 = New System.Windows.Forms.PictureBox
        Me.tbAction2 = New System.Windows.Forms.TextBox
        Me.tbTooltip2 = New System.Windows.Forms.TextBox
        Me.pb3 = New System.Windows.Forms.PictureBox
        Me.tbAction3 = New System.Windows.Forms.TextBox
        Me.tbTooltip3 = New System.Windows.Forms.TextBox
        Me.pb4 = New System.Windows.Forms.PictureBox
        Me.tbAction4 = New System.Windows.Forms.TextBox
        Me.tbTooltip4 = New System.Windows.Forms.TextBox
        Me.pb5 = New System.Windows.Forms.PictureBox
        Me.tbAction5 = New System.Windows.Forms.TextBox
        Me.tbTooltip5 = New System.Windows.Forms.TextBox
        Me.pb6 = New System.Windows.Forms.PictureBox
        Me.tbAction6 = New System.Windows.Forms.TextBox
        Me.tbTooltip6 = New System.Windows.Forms.TextBox
        Me.pb7 = New System.Windows.Forms.PictureBox
        Me.tbAction7 = New System.Windows.Forms.TextBox
        Me.tbTooltip7 = New System.Windows.Forms.TextBox
        Me.pb8 = New System.Windows.Forms.PictureBox
        Me.tbAction8 = New System.Windows.Forms.TextBox
        Me.tbTooltip8 = New System.Windows.Forms.TextBox
        Me.pb9 = New System.Windows.Forms.PictureBox
        Me.tbAction9 = New System.Windows.Forms.TextBox
        Me.tbTooltip9 = New System.Windows.Forms.TextBox
        Me.pb10 = New System.Windows.Forms.PictureBox
        Me.tbAction10 = New System.Windows.Forms.TextBox
        Me.tbTooltip10 = New System.Windows.Forms.TextBox
        Me.oIcon = New System.Windows.Forms.OpenFileDialog
        Me.pDev = New System.Windows.Forms.Panel
        Me.lllDev = New System.Windows.Forms.LinkLabel
        Me.llDev = New System.Windows.Forms.Label
        Me.pbDev = New System.Windows.Forms.PictureBox
        Me.tbMain = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.llTrayIcon1 = New System.Windows.Forms.Label
        Me.llTrayIcon2 = New System.Windows.Forms.Label
        Me.llTrayIcon3 = New System.Windows.Forms.Label
        Me.llTrayIcon4 = New System.Windows.Forms.Label
        Me.llTrayIcon8 = New System.Windows.Forms.Label
        Me.llTrayIcon7 = New System.Windows.Forms.Label
        Me.llTrayIcon6 = New System.Windows.Forms.Label
        Me.llTrayIcon5 = New System.Windows.Forms.Label
        Me.llTrayIcon10 = New System.Windows.Forms.Label
        Me.llTrayIcon9 = New System.Windows.Forms.Label
        Me.tbAction1 = New System.Windows.Forms.TextBox
        Me.bHide = New System.Windows.Forms.Button
        Me.bClose = New System.Windows.Forms.Button
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDev.SuspendLayout()
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb1
        '
        Me.pb1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb1.Image = CType(resources.GetObject("pb1.Image"), System.Drawing.Image)
        Me.pb1.Location = New System.Drawing.Point(87, 31)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(16, 16)
        Me.pb1.TabIndex = 10
        Me.pb1.TabStop = False
        '
        'tbTooltip1
        '
        Me.tbTooltip1.Location = New System.Drawing.Point(113, 28)
        Me.tbTooltip1.Name = "tbTooltip1"
        Me.tbTooltip1.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip1.TabIndex = 4
        '
        'llIcon
        '
        Me.llIcon.AutoSize = True
        Me.llIcon.Location = New System.Drawing.Point(81, 5)
        Me.llIcon.Name = "llIcon"
        Me.llIcon.Size = New System.Drawing.Size(30, 15)
        Me.llIcon.TabIndex = 0
        Me.llIcon.Text = "Icon"
        Me.llIcon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llMouseClickAction
        '
        Me.llMouseClickAction.Location = New System.Drawing.Point(335, 2)
        Me.llMouseClickAction.Name = "llMouseClickAction"
        Me.llMouseClickAction.Size = New System.Drawing.Size(216, 23)
        Me.llMouseClickAction.TabIndex = 2
        Me.llMouseClickAction.Text = "Mouse Click Action"
        Me.llMouseClickAction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llMouseHoverTooltip
        '
        Me.llMouseHoverTooltip.Location = New System.Drawing.Point(113, 1)
        Me.llMouseHoverTooltip.Name = "llMouseHoverTooltip"
        Me.llMouseHoverTooltip.Size = New System.Drawing.Size(216, 23)
        Me.llMouseHoverTooltip.TabIndex = 1
        Me.llMouseHoverTooltip.Tag = ""
        Me.llMouseHoverTooltip.Text = "Mouse Hover Tooltip"
        Me.llMouseHoverTooltip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbStartup
        '
        Me.cbStartup.Location = New System.Drawing.Point(188, 318)
        Me.cbStartup.Name = "cbStartup"
        Me.cbStartup.Size = New System.Drawing.Size(206, 50)
        Me.cbStartup.TabIndex = 34
        Me.cbStartup.Text = "Run Everytime Windows Starts Up"
        Me.cbStartup.UseVisualStyleBackColor = True
        '
        'pb2
        '
        Me.pb2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb2.Image = CType(resources.GetObject("pb2.Image"), System.Drawing.Image)
        Me.pb2.Location = New System.Drawing.Point(87, 60)
        Me.pb2.Name = "pb2"
        Me.pb2.Size = New System.Drawing.Size(16, 16)
        Me.pb2.TabIndex = 66
        Me.pb2.TabStop = False
        '
        'tbAction2
        '
        Me.tbAction2.Location = New System.Drawing.Point(335, 57)
        Me.tbAction2.Name = "tbAction2"
        Me.tbAction2.Size = New System.Drawing.Size(216, 23)
        Me.tbAction2.TabIndex = 8
        '
        'tbTooltip2
        '
        Me.tbTooltip2.Location = New System.Drawing.Point(113, 57)
        Me.tbTooltip2.Name = "tbTooltip2"
        Me.tbTooltip2.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip2.TabIndex = 7
        '
        'pb3
        '
        Me.pb3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb3.Image = CType(resources.GetObject("pb3.Image"), System.Drawing.Image)
        Me.pb3.Location = New System.Drawing.Point(87, 89)
        Me.pb3.Name = "pb3"
        Me.pb3.Size = New System.Drawing.Size(16, 16)
        Me.pb3.TabIndex = 71
        Me.pb3.TabStop = False
        '
        'tbAction3
        '
        Me.tbAction3.Location = New System.Drawing.Point(335, 86)
        Me.tbAction3.Name = "tbAction3"
        Me.tbAction3.Size = New System.Drawing.Size(216, 23)
        Me.tbAction3.TabIndex = 11
        '
        'tbTooltip3
        '
        Me.tbTooltip3.Location = New System.Drawing.Point(113, 86)
        Me.tbTooltip3.Name = "tbTooltip3"
        Me.tbTooltip3.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip3.TabIndex = 10
        '
        'pb4
        '
        Me.pb4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb4.Image = CType(resources.GetObject("pb4.Image"), System.Drawing.Image)
        Me.pb4.Location = New System.Drawing.Point(87, 118)
        Me.pb4.Name = "pb4"
        Me.pb4.Size = New System.Drawing.Size(16, 16)
        Me.pb4.TabIndex = 76
        Me.pb4.TabStop = False
        '
        'tbAction4
        '
        Me.tbAction4.Location = New System.Drawing.Point(335, 115)
        Me.tbAction4.Name = "tbAction4"
        Me.tbAction4.Size = New System.Drawing.Size(216, 23)
        Me.tbAction4.TabIndex = 14
        '
        'tbTooltip4
        '
        Me.tbTooltip4.Location = New System.Drawing.Point(113, 115)
        Me.tbTooltip4.Name = "tbTooltip4"
        Me.tbTooltip4.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip4.TabIndex = 13
        '
        'pb5
        '
        Me.pb5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb5.Image = CType(resources.GetObject("pb5.Image"), System.Drawing.Image)
        Me.pb5.Location = New System.Drawing.Point(87, 147)
        Me.pb5.Name = "pb5"
        Me.pb5.Size = New System.Drawing.Size(16, 16)
        Me.pb5.TabIndex = 81
        Me.pb5.TabStop = False
        '
        'tbAction5
        '
        Me.tbAction5.Location = New System.Drawing.Point(335, 144)
        Me.tbAction5.Name = "tbAction5"
        Me.tbAction5.Size = New System.Drawing.Size(216, 23)
        Me.tbAction5.TabIndex = 17
        '
        'tbTooltip5
        '
        Me.tbTooltip5.Location = New System.Drawing.Point(113, 144)
        Me.tbTooltip5.Name = "tbTooltip5"
        Me.tbTooltip5.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip5.TabIndex = 16
        '
        'pb6
        '
        Me.pb6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb6.Image = CType(resources.GetObject("pb6.Image"), System.Drawing.Image)
        Me.pb6.Location = New System.Drawing.Point(87, 176)
        Me.pb6.Name = "pb6"
        Me.pb6.Size = New System.Drawing.Size(16, 16)
        Me.pb6.TabIndex = 86
        Me.pb6.TabStop = False
        '
        'tbAction6
        '
        Me.tbAction6.Location = New System.Drawing.Point(335, 173)
        Me.tbAction6.Name = "tbAction6"
        Me.tbAction6.Size = New System.Drawing.Size(216, 23)
        Me.tbAction6.TabIndex = 20
        '
        'tbTooltip6
        '
        Me.tbTooltip6.Location = New System.Drawing.Point(113, 173)
        Me.tbTooltip6.Name = "tbTooltip6"
        Me.tbTooltip6.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip6.TabIndex = 19
        '
        'pb7
        '
        Me.pb7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb7.Image = CType(resources.GetObject("pb7.Image"), System.Drawing.Image)
        Me.pb7.Location = New System.Drawing.Point(87, 205)
        Me.pb7.Name = "pb7"
        Me.pb7.Size = New System.Drawing.Size(16, 16)
        Me.pb7.TabIndex = 91
        Me.pb7.TabStop = False
        '
        'tbAction7
        '
        Me.tbAction7.Location = New System.Drawing.Point(335, 202)
        Me.tbAction7.Name = "tbAction7"
        Me.tbAction7.Size = New System.Drawing.Size(216, 23)
        Me.tbAction7.TabIndex = 23
        '
        'tbTooltip7
        '
        Me.tbTooltip7.Location = New System.Drawing.Point(113, 202)
        Me.tbTooltip7.Name = "tbTooltip7"
        Me.tbTooltip7.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip7.TabIndex = 22
        '
        'pb8
        '
        Me.pb8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb8.Image = CType(resources.GetObject("pb8.Image"), System.Drawing.Image)
        Me.pb8.Location = New System.Drawing.Point(87, 234)
        Me.pb8.Name = "pb8"
        Me.pb8.Size = New System.Drawing.Size(16, 16)
        Me.pb8.TabIndex = 96
        Me.pb8.TabStop = False
        '
        'tbAction8
        '
        Me.tbAction8.Location = New System.Drawing.Point(335, 231)
        Me.tbAction8.Name = "tbAction8"
        Me.tbAction8.Size = New System.Drawing.Size(216, 23)
        Me.tbAction8.TabIndex = 26
        '
        'tbTooltip8
        '
        Me.tbTooltip8.Location = New System.Drawing.Point(113, 231)
        Me.tbTooltip8.Name = "tbTooltip8"
        Me.tbTooltip8.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip8.TabIndex = 25
        '
        'pb9
        '
        Me.pb9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb9.Image = CType(resources.GetObject("pb9.Image"), System.Drawing.Image)
        Me.pb9.Location = New System.Drawing.Point(87, 263)
        Me.pb9.Name = "pb9"
        Me.pb9.Size = New System.Drawing.Size(16, 16)
        Me.pb9.TabIndex = 101
        Me.pb9.TabStop = False
        '
        'tbAction9
        '
        Me.tbAction9.Location = New System.Drawing.Point(335, 260)
        Me.tbAction9.Name = "tbAction9"
        Me.tbAction9.Size = New System.Drawing.Size(216, 23)
        Me.tbAction9.TabIndex = 29
        '
        'tbTooltip9
        '
        Me.tbTooltip9.Location = New System.Drawing.Point(113, 260)
        Me.tbTooltip9.Name = "tbTooltip9"
        Me.tbTooltip9.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip9.TabIndex = 28
        '
        'pb10
        '
        Me.pb10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb10.Image = CType(resources.GetObject("pb10.Image"), System.Drawing.Image)
        Me.pb10.Location = New System.Drawing.Point(87, 292)
        Me.pb10.Name = "pb10"
        Me.pb10.Size = New System.Drawing.Size(16, 16)
        Me.pb10.TabIndex = 106
        Me.pb10.TabStop = False
        '
        'tbAction10
        '
        Me.tbAction10.Location = New System.Drawing.Point(335, 289)
        Me.tbAction10.Name = "tbAction10"
        Me.tbAction10.Size = New System.Drawing.Size(216, 23)
        Me.tbAction10.TabIndex = 32
        '
        'tbTooltip10
        '
        Me.tbTooltip10.Location = New System.Drawing.Point(113, 289)
        Me.tbTooltip10.Name = "tbTooltip10"
        Me.tbTooltip10.Size = New System.Drawing.Size(216, 23)
        Me.tbTooltip10.TabIndex = 31
        '
        'oIcon
        '
        Me.oIcon.Filter = "Icons|*.ico"
        Me.oIcon.Title = "Select the icon:"
        '
        'pDev
        '
        Me.pDev.Controls.Add(Me.lllDev)
        Me.pDev.Controls.Add(Me.llDev)
        Me.pDev.Controls.Add(Me.pbDev)
        Me.pDev.Location = New System.Drawing.Point(11, 318)
        Me.pDev.Name = "pDev"
        Me.pDev.Size = New System.Drawing.Size(171, 50)
        Me.pDev.TabIndex = 33
        '
        'lllDev
        '
        Me.lllDev.Location = New System.Drawing.Point(51, 26)
        Me.lllDev.Name = "lllDev"
        Me.lllDev.Size = New System.Drawing.Size(118, 20)
        Me.lllDev.TabIndex = 2
        Me.lllDev.TabStop = True
        Me.lllDev.Text = "lantevan.example"
        Me.lllDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llDev
        '
        Me.llDev.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llDev.Location = New System.Drawing.Point(51, 4)
        Me.llDev.Name = "llDev"
        Me.llDev.Size = New System.Drawing.Size(118, 20)
        Me.llDev.TabIndex = 1
        Me.llDev.Text = "Brinolia Bramevel"
        Me.llDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbDev
        '
        Me.pbDev.Image = My.Resources.DeveloperIcon
        Me.pbDev.Location = New System.Drawing.Point(0, 0)
        Me.pbDev.Name = "pbDev"
        Me.pbDev.Size = New System.Drawing.Size(50, 50)
        Me.pbDev.TabIndex = 0
        Me.pbDev.TabStop = False
        '
        'tbMain
        '
        Me.tbMain.Icon = CType(resources.GetObject("tbMain.Icon"), System.Drawing.Icon)
        Me.tbMain.Visible = True
        '
        'llTrayIcon1
        '
        Me.llTrayIcon1.AutoSize = True
        Me.llTrayIcon1.Location = New System.Drawing.Point(8, 31)
        Me.llTrayIcon1.Name = "llTrayIcon1"
        Me.llTrayIcon1.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon1.TabIndex = 3
        Me.llTrayIcon1.Text = "Tray Icon 1"
        '
        'llTrayIcon2
        '
        Me.llTrayIcon2.AutoSize = True
        Me.llTrayIcon2.Location = New System.Drawing.Point(8, 60)
        Me.llTrayIcon2.Name = "llTrayIcon2"
        Me.llTrayIcon2.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon2.TabIndex = 6
        Me.llTrayIcon2.Text = "Tray Icon 2"
        '
        'llTrayIcon3
        '
        Me.llTrayIcon3.AutoSize = True
        Me.llTrayIcon3.Location = New System.Drawing.Point(8, 89)
        Me.llTrayIcon3.Name = "llTrayIcon3"
        Me.llTrayIcon3.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon3.TabIndex = 9
        Me.llTrayIcon3.Text = "Tray Icon 3"
        '
        'llTrayIcon4
        '
        Me.llTrayIcon4.AutoSize = True
        Me.llTrayIcon4.Location = New System.Drawing.Point(8, 118)
        Me.llTrayIcon4.Name = "llTrayIcon4"
        Me.llTrayIcon4.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon4.TabIndex = 12
        Me.llTrayIcon4.Text = "Tray Icon 4"
        '
        'llTrayIcon8
        '
        Me.llTrayIcon8.AutoSize = True
        Me.llTrayIcon8.Location = New System.Drawing.Point(8, 234)
        Me.llTrayIcon8.Name = "llTrayIcon8"
        Me.llTrayIcon8.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon8.TabIndex = 24
        Me.llTrayIcon8.Text = "Tray Icon 8"
        '
        'llTrayIcon7
        '
        Me.llTrayIcon7.AutoSize = True
        Me.llTrayIcon7.Location = New System.Drawing.Point(8, 205)
        Me.llTrayIcon7.Name = "llTrayIcon7"
        Me.llTrayIcon7.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon7.TabIndex = 21
        Me.llTrayIcon7.Text = "Tray Icon 7"
        '
        'llTrayIcon6
        '
        Me.llTrayIcon6.AutoSize = True
        Me.llTrayIcon6.Location = New System.Drawing.Point(8, 176)
        Me.llTrayIcon6.Name = "llTrayIcon6"
        Me.llTrayIcon6.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon6.TabIndex = 18
        Me.llTrayIcon6.Text = "Tray Icon 6"
        '
        'llTrayIcon5
        '
        Me.llTrayIcon5.AutoSize = True
        Me.llTrayIcon5.Location = New System.Drawing.Point(8, 147)
        Me.llTrayIcon5.Name = "llTrayIcon5"
        Me.llTrayIcon5.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon5.TabIndex = 15
        Me.llTrayIcon5.Text = "Tray Icon 5"
        '
        'llTrayIcon10
        '
        Me.llTrayIcon10.AutoSize = True
        Me.llTrayIcon10.Location = New System.Drawing.Point(8, 292)
        Me.llTrayIcon10.Name = "llTrayIcon10"
        Me.llTrayIcon10.Size = New System.Drawing.Size(73, 15)
        Me.llTrayIcon10.TabIndex = 30
        Me.llTrayIcon10.Text = "Tray Icon 10"
        '
        'llTrayIcon9
        '
        Me.llTrayIcon9.AutoSize = True
        Me.llTrayIcon9.Location = New System.Drawing.Point(8, 263)
        Me.llTrayIcon9.Name = "llTrayIcon9"
        Me.llTrayIcon9.Size = New System.Drawing.Size(66, 15)
        Me.llTrayIcon9.TabIndex = 27
        Me.llTrayIcon9.Text = "Tray Icon 9"
        '
        'tbAction1
        '
        Me.tbAction1.Location = New System.Drawing.Point(335, 28)
        Me.tbAction1.Name = "tbAction1"
        Me.tbAction1.Size = New System.Drawing.Size(216, 23)
        Me.tbAction1.TabIndex = 5
        '
        'bHide
        '
        Me.bHide.Location = New System.Drawing.Point(476, 318)
        Me.bHide.Name = "bHide"
        Me.bHide.Size = New System.Drawing.Size(75, 50)
        Me.bHide.TabIndex = 36
        Me.bHide.Text = "Hide"
        Me.bHide.UseVisualStyleBackColor = True
        '
        'bClose
        '
        Me.bClose.Location = New System.Drawing.Point(395, 318)
        Me.bClose.Name = "bClose"
        Me.bClose.Size = New System.Drawing.Size(75, 50)
        Me.bClose.TabIndex = 35
        Me.bClose.Text = "Close"
        Me.bClose.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(563, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.bClose)
        Me.Controls.Add(Me.bHide)
        Me.Controls.Add(Me.tbAction1)
        Me.Controls.Add(Me.llTrayIcon10)
        Me.Controls.Add(Me.llTrayIcon9)
        Me.Controls.Add(Me.llTrayIcon8)
        Me.Controls.Add(Me.llTrayIcon7)
        Me.Controls.Add(Me.llTrayIcon6)
        Me.Controls.Add(Me.llTrayIcon5)
        Me.Controls.Add(Me.llTrayIcon4)
        Me.Controls.Add(Me.llTrayIcon3)
        Me.Controls.Add(Me.llTrayIcon2)
        Me.Controls.Add(Me.llTrayIcon1)
        Me.Controls.Add(Me.pDev)
        Me.Controls.Add(Me.pb10)
        Me.Controls.Add(Me.tbAction10)
        Me.Controls.Add(Me.tbTooltip10)
        Me.Controls.Add(Me.pb9)
        Me.Controls.Add(Me.tbAction9)
        Me.Controls.Add(Me.tbTooltip9)
        Me.Controls.Add(Me.pb8)
        Me.Controls.Add(Me.tbAction8)
        Me.Controls.Add(Me.tbTooltip8)
        Me.Controls.Add(Me.pb7)
        Me.Controls.Add(Me.tbAction7)
        Me.Controls.Add(Me.tbTooltip7)
        Me.Controls.Add(Me.pb6)
        Me.Controls.Add(Me.tbAction6)
        Me.Controls.Add(Me.tbTooltip6)
        Me.Controls.Add(Me.pb5)
        Me.Controls.Add(Me.tbAction5)
        Me.Controls.Add(Me.tbTooltip5)
        Me.Controls.Add(Me.pb4)
        Me.Controls.Add(Me.tbAction4)
        Me.Controls.Add(Me.tbTooltip4)
        Me.Controls.Add(Me.pb3)
        Me.Controls.Add(Me.tbAction3)
        Me.Controls.Add(Me.tbTooltip3)
        Me.Controls.Add(Me.pb2)
        Me.Controls.Add(Me.tbAction2)
        Me.Controls.Add(Me.tbTooltip2)
        Me.Controls.Add(Me.cbStartup)
        Me.Controls.Add(Me.llMouseHoverTooltip)
        Me.Controls.Add(Me.llMouseClickAction)
        Me.Controls.Add(Me.llIcon)
        Me.Controls.Add(Me.pb1)
        Me.Controls.Add(Me.tbTooltip1)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "                                                              Windows Tray Icons Creator                                                              "
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDev.ResumeLayout(False)
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb2 As System.Windows.Forms.NotifyIcon
    Friend WithEvents tb3 As System.Windows.Forms.NotifyIcon
    Friend WithEvents tb4 As System.Windows.Forms.NotifyIcon
    Friend WithEvents tb5 As System.Windows.Forms.NotifyIcon
    Friend WithEvents tb6 As System.Windows.Forms.NotifyIcon
    Friend WithEvents tb7 As System.Windows.Forms.NotifyIcon
    Friend WithEvents tb8 As System.Windows.Forms.NotifyIcon
    Friend WithEvents tb9 As System.Windows.Forms.NotifyIcon
    Friend WithEvents tb10 As System.Windows.Forms.NotifyIcon
    Friend WithEvents pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents llIcon As System.Windows.Forms.Label
    Friend WithEvents llMouseClickAction As System.Windows.Forms.Label
    Friend WithEvents llMouseHoverTooltip As System.Windows.Forms.Label
    Friend WithEvents cbStartup As System.Windows.Forms.CheckBox
    Friend WithEvents pb2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb7 As System.Windows.Forms.PictureBox
    Friend WithEvents pb8 As System.Windows.Forms.PictureBox
    Friend WithEvents pb9 As System.Windows.Forms.PictureBox
    Friend WithEvents pb10 As System.Windows.Forms.PictureBox
    Friend WithEvents oIcon As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tb1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents pDev As System.Windows.Forms.Panel
    Friend WithEvents lllDev As System.Windows.Forms.LinkLabel
    Friend WithEvents llDev As System.Windows.Forms.Label
    Friend WithEvents pbDev As System.Windows.Forms.PictureBox
    Friend WithEvents tbMain As System.Windows.Forms.NotifyIcon
    Friend WithEvents llTrayIcon1 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon2 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon3 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon4 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon8 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon7 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon6 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon5 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon10 As System.Windows.Forms.Label
    Friend WithEvents llTrayIcon9 As System.Windows.Forms.Label
    Private WithEvents tbTooltip1 As System.Windows.Forms.TextBox
    Private WithEvents tbAction2 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip2 As System.Windows.Forms.TextBox
    Private WithEvents tbAction3 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip3 As System.Windows.Forms.TextBox
    Private WithEvents tbAction4 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip4 As System.Windows.Forms.TextBox
    Private WithEvents tbAction5 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip5 As System.Windows.Forms.TextBox
    Private WithEvents tbAction6 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip6 As System.Windows.Forms.TextBox
    Private WithEvents tbAction7 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip7 As System.Windows.Forms.TextBox
    Private WithEvents tbAction8 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip8 As System.Windows.Forms.TextBox
    Private WithEvents tbAction9 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip9 As System.Windows.Forms.TextBox
    Private WithEvents tbAction10 As System.Windows.Forms.TextBox
    Private WithEvents tbTooltip10 As System.Windows.Forms.TextBox
    Private WithEvents tbAction1 As System.Windows.Forms.TextBox
    Friend WithEvents bHide As System.Windows.Forms.Button
    Friend WithEvents bClose As System.Windows.Forms.Button
End Class

Namespace IP_Tools_for_Excel_Maintenance
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProxyPassword
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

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
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.Office2007StartButton1 = New DevComponents.DotNetBar.Office2007StartButton()
        Me.rb_PANEL_Message = New DevComponents.DotNetBar.RibbonPanel()
        Me.rb_TAB_Message = New DevComponents.DotNetBar.RibbonTabItem()
        Me.rb_PANEL_WhatToDoAboutIt = New DevComponents.DotNetBar.RibbonPanel()
        Me.rb_TAB_Action = New DevComponents.DotNetBar.RibbonTabItem()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txt_password = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_uname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btn_ok = New DevComponents.DotNetBar.ButtonX()
        Me.chk_RememberProxyCredentials = New DevComponents.DotNetBar.Controls.CheckBoxX()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(526, 29)
        Me.RibbonControl1.TabIndex = 4
        '
        'Office2007StartButton1
        '
        Me.Office2007StartButton1.AutoExpandOnClick = True
        Me.Office2007StartButton1.CanCustomize = False
        Me.Office2007StartButton1.ImagePaddingHorizontal = 8
        Me.Office2007StartButton1.Name = "Office2007StartButton1"
        Me.Office2007StartButton1.ShowSubItems = False
        Me.Office2007StartButton1.Text = "IP Tools for Excel Maintenance:"
        '
        'rb_PANEL_Message
        '
        Me.rb_PANEL_Message.AutoOverflowEnabled = False
        Me.rb_PANEL_Message.ButtonMoreEnabled = False
        Me.rb_PANEL_Message.ButtonMoreVisible = False
        Me.rb_PANEL_Message.Dock = System.Windows.Forms.DockStyle.Top
        Me.rb_PANEL_Message.Location = New System.Drawing.Point(0, 29)
        Me.rb_PANEL_Message.Name = "rb_PANEL_Message"
        Me.rb_PANEL_Message.Size = New System.Drawing.Size(0, 0)
        '
        '
        '
        Me.rb_PANEL_Message.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.rb_PANEL_Message.TabIndex = 5
        Me.rb_PANEL_Message.Visible = False
        '
        'rb_TAB_Message
        '
        Me.rb_TAB_Message.Checked = True
        Me.rb_TAB_Message.Name = "rb_TAB_Message"
        Me.rb_TAB_Message.Panel = Me.rb_PANEL_Message
        Me.rb_TAB_Message.Text = "Message"
        Me.rb_TAB_Message.Visible = False
        '
        'rb_PANEL_WhatToDoAboutIt
        '
        Me.rb_PANEL_WhatToDoAboutIt.AutoOverflowEnabled = False
        Me.rb_PANEL_WhatToDoAboutIt.ButtonMoreEnabled = False
        Me.rb_PANEL_WhatToDoAboutIt.ButtonMoreVisible = False
        Me.rb_PANEL_WhatToDoAboutIt.Dock = System.Windows.Forms.DockStyle.Top
        Me.rb_PANEL_WhatToDoAboutIt.Location = New System.Drawing.Point(0, 29)
        Me.rb_PANEL_WhatToDoAboutIt.Name = "rb_PANEL_WhatToDoAboutIt"
        Me.rb_PANEL_WhatToDoAboutIt.Size = New System.Drawing.Size(0, 0)
        '
        '
        '
        Me.rb_PANEL_WhatToDoAboutIt.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.rb_PANEL_WhatToDoAboutIt.TabIndex = 6
        Me.rb_PANEL_WhatToDoAboutIt.Visible = False
        '
        'rb_TAB_Action
        '
        Me.rb_TAB_Action.Checked = True
        Me.rb_TAB_Action.Name = "rb_TAB_Action"
        Me.rb_TAB_Action.Panel = Me.rb_PANEL_WhatToDoAboutIt
        Me.rb_TAB_Action.Text = "Action"
        Me.rb_TAB_Action.Visible = False
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.LabelX1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(74, 42)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(375, 33)
        Me.LabelX1.TabIndex = 22
        Me.LabelX1.Text = "Proxy Authentication Required"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(122, 83)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(136, 18)
        Me.LabelX4.TabIndex = 25
        Me.LabelX4.Text = "Username:"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(122, 140)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(136, 18)
        Me.LabelX3.TabIndex = 24
        Me.LabelX3.Text = "Password:"
        '
        'txt_password
        '
        '
        '
        '
        Me.txt_password.Border.Class = "TextBoxBorder"
        Me.txt_password.Location = New System.Drawing.Point(122, 163)
        Me.txt_password.Name = "txt_password"
        Me.txt_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_password.Size = New System.Drawing.Size(305, 27)
        Me.txt_password.TabIndex = 2
        Me.txt_password.WatermarkColor = System.Drawing.Color.Gray
        '
        'txt_uname
        '
        '
        '
        '
        Me.txt_uname.Border.Class = "TextBoxBorder"
        Me.txt_uname.Location = New System.Drawing.Point(122, 106)
        Me.txt_uname.Name = "txt_uname"
        Me.txt_uname.Size = New System.Drawing.Size(305, 27)
        Me.txt_uname.TabIndex = 1
        Me.txt_uname.WatermarkColor = System.Drawing.Color.Gray
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.My.Resources.Resources.LOGO
        Me.PictureBox2.Location = New System.Drawing.Point(11, 33)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(62, 62)
        Me.PictureBox2.TabIndex = 26
        Me.PictureBox2.TabStop = False
        '
        'btn_ok
        '
        Me.btn_ok.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ok.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ok.Location = New System.Drawing.Point(357, 209)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(70, 26)
        Me.btn_ok.TabIndex = 4
        Me.btn_ok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_ok.Text = "OK"
        '
        'chk_RememberProxyCredentials
        '
        '
        '
        '
        Me.chk_RememberProxyCredentials.BackgroundStyle.Class = ""
        Me.chk_RememberProxyCredentials.Location = New System.Drawing.Point(11, 220)
        Me.chk_RememberProxyCredentials.Name = "chk_RememberProxyCredentials"
        Me.chk_RememberProxyCredentials.Size = New System.Drawing.Size(252, 19)
        Me.chk_RememberProxyCredentials.TabIndex = 3
        Me.chk_RememberProxyCredentials.Text = "Remember these credentials for this session."
        '
        'frmProxyPassword
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(526, 250)
        Me.ControlBox = False
        Me.Controls.Add(Me.chk_RememberProxyCredentials)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txt_password)
        Me.Controls.Add(Me.txt_uname)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "frmProxyPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IP Tools for Excel Maintenance"
        Me.TextDescription = "Proxy Settings"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents Office2007StartButton1 As DevComponents.DotNetBar.Office2007StartButton
    Friend WithEvents rb_PANEL_Message As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents rb_TAB_Message As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents rb_PANEL_WhatToDoAboutIt As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents rb_TAB_Action As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_password As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_uname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_ok As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chk_RememberProxyCredentials As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
End Namespace

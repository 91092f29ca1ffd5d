<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboLanguage = New System.Windows.Forms.ComboBox
        Me.btnSaveLang = New DevComponents.DotNetBar.ButtonX
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.boxAutoUpdate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.boxStartup = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem
        Me.panelGmail = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.groupGmail = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtGmailPassword = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtGmailAddress = New System.Windows.Forms.TextBox
        Me.boxEnableGmail = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.tabGmail = New DevComponents.DotNetBar.SuperTabItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.btnDrive = New DevComponents.DotNetBar.ButtonItem
        Me.btnFolder = New DevComponents.DotNetBar.ButtonItem
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.pnlProcess = New System.Windows.Forms.Panel
        Me.tabProcess = New DevComponents.DotNetBar.SuperTabItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panelGmail.SuspendLayout()
        Me.groupGmail.SuspendLayout()
        Me.SuperTabControlPanel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SuperTabControl1
        '
        Me.SuperTabControl1.AntiAlias = True
        Me.SuperTabControl1.BackColor = System.Drawing.Color.DimGray
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.ControlBox.Visible = False
        Me.SuperTabControl1.Controls.Add(Me.panelGmail)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = False
        Me.SuperTabControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.ShowFocusRectangle = True
        Me.SuperTabControl1.Size = New System.Drawing.Size(477, 198)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.SuperTabControl1.TabHorizontalSpacing = 10
        Me.SuperTabControl1.TabIndex = 51
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.tabGmail, Me.LabelItem1})
        Me.SuperTabControl1.TabVerticalSpacing = 0
        Me.SuperTabControl1.Text = "System Ninja"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupBox2)
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupBox1)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 30)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(477, 168)
        Me.SuperTabControlPanel1.TabIndex = 0
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.cboLanguage)
        Me.GroupBox2.Controls.Add(Me.btnSaveLang)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(462, 47)
        Me.GroupBox2.TabIndex = 71
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Language Settings"
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Items.AddRange(New Object() {"English"})
        Me.cboLanguage.Location = New System.Drawing.Point(9, 16)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(200, 23)
        Me.cboLanguage.TabIndex = 59
        '
        'btnSaveLang
        '
        Me.btnSaveLang.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveLang.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSaveLang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveLang.Enabled = False
        Me.btnSaveLang.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveLang.ForeColor = System.Drawing.Color.Black
        Me.btnSaveLang.ImageTextSpacing = 2
        Me.btnSaveLang.Location = New System.Drawing.Point(215, 16)
        Me.btnSaveLang.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.btnSaveLang.Name = "btnSaveLang"
        Me.btnSaveLang.Size = New System.Drawing.Size(94, 23)
        Me.btnSaveLang.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnSaveLang.TabIndex = 62
        Me.btnSaveLang.Text = "Save"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.boxAutoUpdate)
        Me.GroupBox1.Controls.Add(Me.boxStartup)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(462, 62)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Program Configuration"
        '
        'boxAutoUpdate
        '
        Me.boxAutoUpdate.BackColor = System.Drawing.Color.Transparent
        Me.boxAutoUpdate.BackgroundStyle.Class = ""
        Me.boxAutoUpdate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxAutoUpdate.Checked = True
        Me.boxAutoUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxAutoUpdate.CheckValue = "Y"
        Me.boxAutoUpdate.FocusCuesEnabled = False
        Me.boxAutoUpdate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxAutoUpdate.Location = New System.Drawing.Point(6, 35)
        Me.boxAutoUpdate.Name = "boxAutoUpdate"
        Me.boxAutoUpdate.Size = New System.Drawing.Size(274, 23)
        Me.boxAutoUpdate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxAutoUpdate.TabIndex = 60
        Me.boxAutoUpdate.Text = "Check for updates automatically"
        '
        'boxStartup
        '
        Me.boxStartup.BackColor = System.Drawing.Color.Transparent
        Me.boxStartup.BackgroundStyle.Class = ""
        Me.boxStartup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxStartup.FocusCuesEnabled = False
        Me.boxStartup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxStartup.Location = New System.Drawing.Point(6, 17)
        Me.boxStartup.Name = "boxStartup"
        Me.boxStartup.Size = New System.Drawing.Size(274, 23)
        Me.boxStartup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxStartup.TabIndex = 59
        Me.boxStartup.Text = "Start Nucleus when Windows starts"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Options"
        '
        'panelGmail
        '
        Me.panelGmail.Controls.Add(Me.groupGmail)
        Me.panelGmail.Controls.Add(Me.boxEnableGmail)
        Me.panelGmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGmail.Location = New System.Drawing.Point(0, 30)
        Me.panelGmail.Name = "panelGmail"
        Me.panelGmail.Size = New System.Drawing.Size(477, 168)
        Me.panelGmail.TabIndex = 0
        Me.panelGmail.TabItem = Me.tabGmail
        '
        'groupGmail
        '
        Me.groupGmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupGmail.BackColor = System.Drawing.Color.White
        Me.groupGmail.Controls.Add(Me.Label2)
        Me.groupGmail.Controls.Add(Me.txtGmailPassword)
        Me.groupGmail.Controls.Add(Me.Label1)
        Me.groupGmail.Controls.Add(Me.txtGmailAddress)
        Me.groupGmail.Enabled = False
        Me.groupGmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupGmail.Location = New System.Drawing.Point(12, 29)
        Me.groupGmail.Name = "groupGmail"
        Me.groupGmail.Size = New System.Drawing.Size(453, 82)
        Me.groupGmail.TabIndex = 61
        Me.groupGmail.TabStop = False
        Me.groupGmail.Text = "Account Settings"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Password"
        '
        'txtGmailPassword
        '
        Me.txtGmailPassword.Location = New System.Drawing.Point(92, 49)
        Me.txtGmailPassword.Name = "txtGmailPassword"
        Me.txtGmailPassword.Size = New System.Drawing.Size(212, 22)
        Me.txtGmailPassword.TabIndex = 63
        Me.txtGmailPassword.UseSystemPasswordChar = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Gmail Address"
        '
        'txtGmailAddress
        '
        Me.txtGmailAddress.Location = New System.Drawing.Point(92, 21)
        Me.txtGmailAddress.Name = "txtGmailAddress"
        Me.txtGmailAddress.Size = New System.Drawing.Size(212, 22)
        Me.txtGmailAddress.TabIndex = 0
        '
        'boxEnableGmail
        '
        Me.boxEnableGmail.BackColor = System.Drawing.Color.Transparent
        Me.boxEnableGmail.BackgroundStyle.Class = ""
        Me.boxEnableGmail.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxEnableGmail.FocusCuesEnabled = False
        Me.boxEnableGmail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxEnableGmail.Location = New System.Drawing.Point(12, 3)
        Me.boxEnableGmail.Name = "boxEnableGmail"
        Me.boxEnableGmail.Size = New System.Drawing.Size(245, 23)
        Me.boxEnableGmail.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxEnableGmail.TabIndex = 60
        Me.boxEnableGmail.Text = "Check for unread Gmail messages"
        '
        'tabGmail
        '
        Me.tabGmail.AttachedControl = Me.panelGmail
        Me.tabGmail.GlobalItem = False
        Me.tabGmail.Image = CType(resources.GetObject("tabGmail.Image"), System.Drawing.Image)
        Me.tabGmail.Name = "tabGmail"
        Me.tabGmail.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabGmail.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabGmail.Text = "Gmail"
        Me.tabGmail.TextAlignment = CType(DevComponents.DotNetBar.eItemAlignment.Far, System.Nullable(Of DevComponents.DotNetBar.eItemAlignment))
        '
        'LabelItem1
        '
        Me.LabelItem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelItem1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelItem1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Center
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelItem1.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'btnDrive
        '
        Me.btnDrive.Checked = True
        Me.btnDrive.Name = "btnDrive"
        Me.btnDrive.Text = "Scan Hard Drive"
        '
        'btnFolder
        '
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Text = "Scan Folder"
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.Controls.Add(Me.pnlProcess)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(136, 0)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(680, 389)
        Me.SuperTabControlPanel7.TabIndex = 0
        Me.SuperTabControlPanel7.TabItem = Me.tabProcess
        '
        'pnlProcess
        '
        Me.pnlProcess.BackColor = System.Drawing.Color.White
        Me.pnlProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProcess.Location = New System.Drawing.Point(0, 0)
        Me.pnlProcess.Name = "pnlProcess"
        Me.pnlProcess.Size = New System.Drawing.Size(680, 389)
        Me.pnlProcess.TabIndex = 1
        '
        'tabProcess
        '
        Me.tabProcess.AttachedControl = Me.SuperTabControlPanel7
        Me.tabProcess.GlobalItem = False
        Me.tabProcess.Name = "tabProcess"
        Me.tabProcess.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabProcess.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabProcess.TabStripItem = Nothing
        Me.tabProcess.Text = "Process Manager"
        Me.tabProcess.TextAlignment = CType(DevComponents.DotNetBar.eItemAlignment.Near, System.Nullable(Of DevComponents.DotNetBar.eItemAlignment))
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 198)
        Me.Panel1.MaximumSize = New System.Drawing.Size(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(477, 30)
        Me.Panel1.TabIndex = 52
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.ImageTextSpacing = 2
        Me.btnSave.Location = New System.Drawing.Point(348, 3)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(125, 23)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnSave.TabIndex = 63
        Me.btnSave.Text = "Save Preferences"
        '
        'frmOptions
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(477, 228)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Manage Settings"
        Me.TopMost = True
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.panelGmail.ResumeLayout(False)
        Me.groupGmail.ResumeLayout(False)
        Me.groupGmail.PerformLayout()
        Me.SuperTabControlPanel7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents btnDrive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFolder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents panelGmail As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabGmail As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel7 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents pnlProcess As System.Windows.Forms.Panel
    Friend WithEvents tabProcess As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents groupGmail As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents boxEnableGmail As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtGmailPassword As System.Windows.Forms.TextBox
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents boxStartup As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxAutoUpdate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents btnSaveLang As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
End Class

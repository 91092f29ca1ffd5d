<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTop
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
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnConsole = New DevComponents.DotNetBar.ButtonItem
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem
        Me.btnOptions = New DevComponents.DotNetBar.ButtonItem
        Me.lblGmail = New System.Windows.Forms.Label
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnConsole, Me.btnOptions})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(260, 32)
        Me.Bar1.TabIndex = 0
        '
        'btnConsole
        '
        Me.btnConsole.Name = "btnConsole"
        Me.btnConsole.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ControlContainerItem1})
        Me.btnConsole.Text = "Console"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'btnOptions
        '
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Text = "Options"
        '
        'lblGmail
        '
        Me.lblGmail.AutoSize = True
        Me.lblGmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGmail.Location = New System.Drawing.Point(6, 38)
        Me.lblGmail.Name = "lblGmail"
        Me.lblGmail.Size = New System.Drawing.Size(0, 13)
        Me.lblGmail.TabIndex = 1
        '
        'frmTop
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(260, 60)
        Me.Controls.Add(Me.lblGmail)
        Me.Controls.Add(Me.Bar1)
        Me.Name = "frmTop"
        Me.Text = "Nucleus"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnConsole As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents btnOptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblGmail As System.Windows.Forms.Label
End Class

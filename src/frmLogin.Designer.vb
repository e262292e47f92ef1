<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        ' Mono's NotifyIcon(IContainer) leaves the container out, so the form would not dispose the icon.
        Me.components.Add(Me.NotifyIcon1)
        Me.Cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.chkSavePassword = New System.Windows.Forms.CheckBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.BackColor = My.MySettings.Default.SelBackColor
        Me.btnOK.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnOK.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnOK.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Font = My.MySettings.Default.SelFontSize
        Me.btnOK.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnOK.Image = My.Resources.Resources.download
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnSettings
        '
        resources.ApplyResources(Me.btnSettings, "btnSettings")
        Me.btnSettings.BackColor = My.MySettings.Default.SelBackColor
        Me.btnSettings.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSettings.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSettings.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSettings.Font = My.MySettings.Default.SelFontSize
        Me.btnSettings.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnSettings.Image = My.Resources.Resources.opzioni
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.SizingGrip = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        Me.NotifyIcon1.Text = My.MySettings.Default.AppTitle
        '
        'Cancel
        '
        resources.ApplyResources(Me.Cancel, "Cancel")
        Me.Cancel.BackColor = My.MySettings.Default.SelBackColor
        Me.Cancel.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cancel.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cancel.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Font = My.MySettings.Default.SelFontSize
        Me.Cancel.ForeColor = My.MySettings.Default.SelForeColor
        Me.Cancel.Image = My.Resources.Resources.chiudi
        Me.Cancel.Name = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = My.MySettings.Default.SelBackColor
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtUserName)
        Me.GroupBox1.Controls.Add(Me.chkSavePassword)
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.Font = My.MySettings.Default.SelFontSize
        Me.GroupBox1.ForeColor = My.MySettings.Default.SelForeColor
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = My.MySettings.Default.SelBackColor
        Me.Label2.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label2.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label2.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label2.Font = My.MySettings.Default.SelFontSize
        Me.Label2.ForeColor = My.MySettings.Default.SelForeColor
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = My.MySettings.Default.SelBackColor
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.Font = My.MySettings.Default.SelFontSize
        Me.Label1.ForeColor = My.MySettings.Default.SelForeColor
        Me.Label1.Name = "Label1"
        '
        'txtUserName
        '
        Me.txtUserName.AcceptsTab = True
        resources.ApplyResources(Me.txtUserName, "txtUserName")
        Me.txtUserName.BackColor = My.MySettings.Default.SelBackColor
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmLogin_txt_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmLogin_txtEmail_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.Font = My.MySettings.Default.SelFontSize
        Me.txtUserName.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtUserName.Location = My.MySettings.Default.FrmLogin_txtEmail_SelLocation
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = My.MySettings.Default.FrmLogin_txt_SelSize
        '
        'chkSavePassword
        '
        resources.ApplyResources(Me.chkSavePassword, "chkSavePassword")
        Me.chkSavePassword.BackColor = My.MySettings.Default.SelBackColor
        Me.chkSavePassword.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSavePassword.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSavePassword.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSavePassword.Font = My.MySettings.Default.SelFontSize
        Me.chkSavePassword.ForeColor = My.MySettings.Default.SelForeColor
        Me.chkSavePassword.Name = "chkSavePassword"
        Me.chkSavePassword.UseVisualStyleBackColor = False
        '
        'txtPassword
        '
        Me.txtPassword.AcceptsTab = True
        resources.ApplyResources(Me.txtPassword, "txtPassword")
        Me.txtPassword.BackColor = My.MySettings.Default.SelBackColor
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmLogin_txt_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmLogin_txtPassword_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.Font = My.MySettings.Default.SelFontSize
        Me.txtPassword.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtPassword.Location = My.MySettings.Default.FrmLogin_txtPassword_SelLocation
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = My.MySettings.Default.FrmLogin_txt_SelSize
        '
        'frmLogin
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = My.MySettings.Default.SelBackColor
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.btnOK)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AppTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = My.MySettings.Default.SelFontSize
        Me.ForeColor = My.MySettings.Default.SelForeColor
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = My.MySettings.Default.AppTitle
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents chkSavePassword As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class

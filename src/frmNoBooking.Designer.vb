<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoBooking
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNoBooking))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GoSite_Button = New System.Windows.Forms.Button()
        Me.OpenFolder_button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.RalvevanPlayer_button = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GoSite_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OpenFolder_button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RalvevanPlayer_button, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(13, 227)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(819, 96)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'GoSite_Button
        '
        Me.GoSite_Button.AccessibleDescription = "Vai al sito per prenotare"
        Me.GoSite_Button.AccessibleName = "VaiAlSito"
        Me.GoSite_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GoSite_Button.AutoSize = True
        Me.GoSite_Button.BackColor = My.MySettings.Default.SelBackColor
        Me.GoSite_Button.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GoSite_Button.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GoSite_Button.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GoSite_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GoSite_Button.Font = My.MySettings.Default.SelFontSize
        Me.GoSite_Button.ForeColor = My.MySettings.Default.SelForeColor
        Me.GoSite_Button.Image = My.Resources.Resources.sito
        Me.GoSite_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GoSite_Button.Location = New System.Drawing.Point(5, 13)
        Me.GoSite_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.GoSite_Button.Name = "GoSite_Button"
        Me.GoSite_Button.Size = New System.Drawing.Size(234, 69)
        Me.GoSite_Button.TabIndex = 1
        Me.GoSite_Button.Text = "Vai al sito per" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prenotare"
        Me.GoSite_Button.UseVisualStyleBackColor = False
        '
        'OpenFolder_button
        '
        Me.OpenFolder_button.AccessibleDescription = "Apri cartella audiolibri"
        Me.OpenFolder_button.AccessibleName = "ApriCartellaAudiolibri"
        Me.OpenFolder_button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OpenFolder_button.AutoSize = True
        Me.OpenFolder_button.BackColor = My.MySettings.Default.SelBackColor
        Me.OpenFolder_button.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OpenFolder_button.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OpenFolder_button.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OpenFolder_button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpenFolder_button.Font = My.MySettings.Default.SelFontSize
        Me.OpenFolder_button.ForeColor = My.MySettings.Default.SelForeColor
        Me.OpenFolder_button.Image = My.Resources.Resources.apri_cartella
        Me.OpenFolder_button.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OpenFolder_button.Location = New System.Drawing.Point(249, 14)
        Me.OpenFolder_button.Margin = New System.Windows.Forms.Padding(4)
        Me.OpenFolder_button.Name = "OpenFolder_button"
        Me.OpenFolder_button.Size = New System.Drawing.Size(196, 68)
        Me.OpenFolder_button.TabIndex = 2
        Me.OpenFolder_button.Text = "Apri cartella audiolibri"
        Me.OpenFolder_button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleDescription = "Esci"
        Me.Cancel_Button.AccessibleName = "Esci"
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.AutoSize = True
        Me.Cancel_Button.BackColor = My.MySettings.Default.SelBackColor
        Me.Cancel_Button.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cancel_Button.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cancel_Button.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = My.MySettings.Default.SelFontSize
        Me.Cancel_Button.ForeColor = My.MySettings.Default.SelForeColor
        Me.Cancel_Button.Image = My.Resources.Resources.chiudi
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.Location = New System.Drawing.Point(657, 13)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(158, 70)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "Esci"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'RalvevanPlayer_button
        '
        Me.RalvevanPlayer_button.AccessibleDescription = "Apri Ralvevan player"
        Me.RalvevanPlayer_button.AccessibleName = "ApriRalvevanPlayer"
        Me.RalvevanPlayer_button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RalvevanPlayer_button.AutoSize = True
        Me.RalvevanPlayer_button.BackColor = My.MySettings.Default.SelBackColor
        Me.RalvevanPlayer_button.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RalvevanPlayer_button.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RalvevanPlayer_button.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RalvevanPlayer_button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RalvevanPlayer_button.Font = My.MySettings.Default.SelFontSize
        Me.RalvevanPlayer_button.ForeColor = My.MySettings.Default.SelForeColor
        Me.RalvevanPlayer_button.Image = My.Resources.Resources.play1
        Me.RalvevanPlayer_button.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RalvevanPlayer_button.Location = New System.Drawing.Point(453, 14)
        Me.RalvevanPlayer_button.Margin = New System.Windows.Forms.Padding(4)
        Me.RalvevanPlayer_button.Name = "RalvevanPlayer_button"
        Me.RalvevanPlayer_button.Size = New System.Drawing.Size(196, 67)
        Me.RalvevanPlayer_button.TabIndex = 3
        Me.RalvevanPlayer_button.Text = "Apri Ralvevan player"
        Me.RalvevanPlayer_button.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 330)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(844, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 11
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = "Nessun audiolibro presente per il download"
        Me.GroupBox1.AccessibleName = "NoAudiolibro"
        Me.GroupBox1.BackColor = My.MySettings.Default.SelBackColor
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.Font = My.MySettings.Default.SelFontSize
        Me.GroupBox1.ForeColor = My.MySettings.Default.SelForeColor
        Me.GroupBox1.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(819, 209)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Elenco libri"
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleDescription = "Nessun libro è stato prenotato per il download"
        Me.TextBox1.AccessibleName = "NessunLibro"
        Me.TextBox1.BackColor = My.MySettings.Default.SelBackColor
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = My.MySettings.Default.SelForeColor
        Me.TextBox1.Location = New System.Drawing.Point(29, 90)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(754, 29)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "Nessun libro è stato prenotato per il download"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmNoBooking
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = My.MySettings.Default.SelBackColor
        Me.ClientSize = New System.Drawing.Size(844, 352)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AppTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = My.MySettings.Default.SelFontSize
        Me.ForeColor = My.MySettings.Default.SelForeColor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(850, 380)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(850, 380)
        Me.Name = "frmNoBooking"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = My.MySettings.Default.AppTitle
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GoSite_Button As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFolder_button As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents RalvevanPlayer_button As System.Windows.Forms.Button

End Class

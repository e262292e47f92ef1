<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Colori1 = New System.Windows.Forms.Button()
        Me.Colori2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Colori9 = New System.Windows.Forms.Button()
        Me.Colori3 = New System.Windows.Forms.Button()
        Me.Colori12 = New System.Windows.Forms.Button()
        Me.Colori6 = New System.Windows.Forms.Button()
        Me.Colori11 = New System.Windows.Forms.Button()
        Me.Colori10 = New System.Windows.Forms.Button()
        Me.Colori8 = New System.Windows.Forms.Button()
        Me.Colori7 = New System.Windows.Forms.Button()
        Me.Colori5 = New System.Windows.Forms.Button()
        Me.Colori4 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckMemorizza = New System.Windows.Forms.CheckBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnDirSearch = New System.Windows.Forms.Button()
        Me.txtPathDest = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtProxyDomain = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkProxyServer = New System.Windows.Forms.CheckBox()
        Me.txtProxyPort = New System.Windows.Forms.TextBox()
        Me.txtProxyServer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtProxyUserName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtProxyPassword = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(13, 735)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(748, 49)
        Me.TableLayoutPanel1.TabIndex = 0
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
        Me.Cancel_Button.Location = New System.Drawing.Point(469, 12)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(184, 25)
        Me.Cancel_Button.TabIndex = 25
        Me.Cancel_Button.Text = "Esci"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleDescription = "Conferma"
        Me.OK_Button.AccessibleName = "Conferma"
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.AutoSize = True
        Me.OK_Button.BackColor = My.MySettings.Default.SelBackColor
        Me.OK_Button.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OK_Button.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OK_Button.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = My.MySettings.Default.SelFontSize
        Me.OK_Button.ForeColor = My.MySettings.Default.SelForeColor
        Me.OK_Button.Image = My.Resources.Resources.conferma
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.Location = New System.Drawing.Point(95, 12)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(184, 25)
        Me.OK_Button.TabIndex = 24
        Me.OK_Button.Text = "Conferma"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Colori1
        '
        Me.Colori1.AccessibleDescription = "Bianco-Nero-Piccolo"
        Me.Colori1.AccessibleName = "Bianco-Nero-Piccolo"
        Me.Colori1.BackColor = My.MySettings.Default.Bianco
        Me.Colori1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Medio", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Bianco", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Colori1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori1.Font = My.MySettings.Default.Medio
        Me.Colori1.ForeColor = My.MySettings.Default.Nero
        Me.Colori1.Location = New System.Drawing.Point(8, 34)
        Me.Colori1.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori1.Name = "Colori1"
        Me.Colori1.Size = New System.Drawing.Size(100, 47)
        Me.Colori1.TabIndex = 1
        Me.Colori1.Text = "Bianco"
        Me.Colori1.UseVisualStyleBackColor = False
        '
        'Colori2
        '
        Me.Colori2.AccessibleDescription = "Bianco-Nero-Grande"
        Me.Colori2.AccessibleName = "Bianco-Nero-Grande"
        Me.Colori2.BackColor = My.MySettings.Default.Bianco
        Me.Colori2.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Bianco", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori2.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori2.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Grande", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Colori2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori2.Font = My.MySettings.Default.Grande
        Me.Colori2.ForeColor = My.MySettings.Default.Nero
        Me.Colori2.Location = New System.Drawing.Point(132, 34)
        Me.Colori2.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori2.Name = "Colori2"
        Me.Colori2.Size = New System.Drawing.Size(100, 47)
        Me.Colori2.TabIndex = 2
        Me.Colori2.Text = "Bianco"
        Me.Colori2.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.BackColor = My.MySettings.Default.SelBackColor
        Me.GroupBox1.Controls.Add(Me.Colori9)
        Me.GroupBox1.Controls.Add(Me.Colori3)
        Me.GroupBox1.Controls.Add(Me.Colori12)
        Me.GroupBox1.Controls.Add(Me.Colori6)
        Me.GroupBox1.Controls.Add(Me.Colori11)
        Me.GroupBox1.Controls.Add(Me.Colori10)
        Me.GroupBox1.Controls.Add(Me.Colori8)
        Me.GroupBox1.Controls.Add(Me.Colori7)
        Me.GroupBox1.Controls.Add(Me.Colori5)
        Me.GroupBox1.Controls.Add(Me.Colori4)
        Me.GroupBox1.Controls.Add(Me.Colori1)
        Me.GroupBox1.Controls.Add(Me.Colori2)
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.Font = My.MySettings.Default.SelFontSize
        Me.GroupBox1.ForeColor = My.MySettings.Default.SelForeColor
        Me.GroupBox1.Location = New System.Drawing.Point(16, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(745, 158)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Colori e dimensioni testo"
        '
        'Colori9
        '
        Me.Colori9.AccessibleDescription = "Nero-Rosso-Grande"
        Me.Colori9.AccessibleName = "Nero-Rosso-Grande"
        Me.Colori9.BackColor = My.MySettings.Default.Nero
        Me.Colori9.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori9.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Grandissimo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori9.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Rosso", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori9.Font = My.MySettings.Default.Grandissimo
        Me.Colori9.ForeColor = My.MySettings.Default.Rosso
        Me.Colori9.Location = New System.Drawing.Point(256, 91)
        Me.Colori9.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori9.Name = "Colori9"
        Me.Colori9.Size = New System.Drawing.Size(100, 47)
        Me.Colori9.TabIndex = 9
        Me.Colori9.Text = "Rosso"
        Me.Colori9.UseVisualStyleBackColor = False
        '
        'Colori3
        '
        Me.Colori3.AccessibleDescription = "Bianco-Nero-Grande"
        Me.Colori3.AccessibleName = "Bianco-Nero-Grande"
        Me.Colori3.BackColor = My.MySettings.Default.Bianco
        Me.Colori3.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Bianco", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori3.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori3.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Grandissimo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Colori3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori3.Font = My.MySettings.Default.Grandissimo
        Me.Colori3.ForeColor = My.MySettings.Default.Nero
        Me.Colori3.Location = New System.Drawing.Point(256, 34)
        Me.Colori3.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori3.Name = "Colori3"
        Me.Colori3.Size = New System.Drawing.Size(100, 47)
        Me.Colori3.TabIndex = 3
        Me.Colori3.Text = "Bianco"
        Me.Colori3.UseVisualStyleBackColor = False
        '
        'Colori12
        '
        Me.Colori12.AccessibleDescription = "Nero-Giallo-Grande"
        Me.Colori12.AccessibleName = "Nero-Giallo-Grande"
        Me.Colori12.BackColor = My.MySettings.Default.Nero
        Me.Colori12.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori12.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Giallo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori12.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Grandissimo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori12.Font = My.MySettings.Default.Grandissimo
        Me.Colori12.ForeColor = My.MySettings.Default.Giallo
        Me.Colori12.Location = New System.Drawing.Point(625, 91)
        Me.Colori12.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori12.Name = "Colori12"
        Me.Colori12.Size = New System.Drawing.Size(100, 47)
        Me.Colori12.TabIndex = 12
        Me.Colori12.Text = "Giallo"
        Me.Colori12.UseVisualStyleBackColor = False
        '
        'Colori6
        '
        Me.Colori6.AccessibleDescription = "Nero-Bianco-Grande"
        Me.Colori6.AccessibleName = "Nero-Bianco-Grande"
        Me.Colori6.BackColor = My.MySettings.Default.Nero
        Me.Colori6.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori6.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Bianco", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori6.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Grandissimo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori6.Font = My.MySettings.Default.Grandissimo
        Me.Colori6.ForeColor = My.MySettings.Default.Bianco
        Me.Colori6.Location = New System.Drawing.Point(625, 34)
        Me.Colori6.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori6.Name = "Colori6"
        Me.Colori6.Size = New System.Drawing.Size(100, 47)
        Me.Colori6.TabIndex = 6
        Me.Colori6.Text = "Nero"
        Me.Colori6.UseVisualStyleBackColor = False
        '
        'Colori11
        '
        Me.Colori11.AccessibleDescription = "Nero-Giallo-Grande"
        Me.Colori11.AccessibleName = "Nero-Giallo-Grande"
        Me.Colori11.BackColor = My.MySettings.Default.Nero
        Me.Colori11.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori11.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Grande", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori11.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Giallo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori11.Font = My.MySettings.Default.Grande
        Me.Colori11.ForeColor = My.MySettings.Default.Giallo
        Me.Colori11.Location = New System.Drawing.Point(504, 91)
        Me.Colori11.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori11.Name = "Colori11"
        Me.Colori11.Size = New System.Drawing.Size(100, 47)
        Me.Colori11.TabIndex = 11
        Me.Colori11.Text = "Giallo"
        Me.Colori11.UseVisualStyleBackColor = False
        '
        'Colori10
        '
        Me.Colori10.AccessibleDescription = "Nero-Giallo-Piccolo"
        Me.Colori10.AccessibleName = "Nero-Giallo-Piccolo"
        Me.Colori10.BackColor = My.MySettings.Default.Nero
        Me.Colori10.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Medio", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori10.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori10.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Giallo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori10.Font = My.MySettings.Default.Medio
        Me.Colori10.ForeColor = My.MySettings.Default.Giallo
        Me.Colori10.Location = New System.Drawing.Point(382, 91)
        Me.Colori10.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori10.Name = "Colori10"
        Me.Colori10.Size = New System.Drawing.Size(100, 47)
        Me.Colori10.TabIndex = 10
        Me.Colori10.Text = "Giallo"
        Me.Colori10.UseVisualStyleBackColor = False
        '
        'Colori8
        '
        Me.Colori8.AccessibleDescription = "Nero-Rosso-Grande"
        Me.Colori8.AccessibleName = "Nero-Rosso-Grande"
        Me.Colori8.BackColor = My.MySettings.Default.Nero
        Me.Colori8.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori8.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Grande", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori8.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Rosso", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori8.Font = My.MySettings.Default.Grande
        Me.Colori8.ForeColor = My.MySettings.Default.Rosso
        Me.Colori8.Location = New System.Drawing.Point(132, 91)
        Me.Colori8.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori8.Name = "Colori8"
        Me.Colori8.Size = New System.Drawing.Size(100, 47)
        Me.Colori8.TabIndex = 8
        Me.Colori8.Text = "Rosso"
        Me.Colori8.UseVisualStyleBackColor = False
        '
        'Colori7
        '
        Me.Colori7.AccessibleDescription = "Nero-Rosso-Piccolo"
        Me.Colori7.AccessibleName = "Nero-Rosso-Piccolo"
        Me.Colori7.BackColor = My.MySettings.Default.Nero
        Me.Colori7.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori7.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Medio", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori7.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Rosso", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori7.Font = My.MySettings.Default.Medio
        Me.Colori7.ForeColor = My.MySettings.Default.Rosso
        Me.Colori7.Location = New System.Drawing.Point(8, 91)
        Me.Colori7.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori7.Name = "Colori7"
        Me.Colori7.Size = New System.Drawing.Size(100, 47)
        Me.Colori7.TabIndex = 7
        Me.Colori7.Text = "Rosso"
        Me.Colori7.UseVisualStyleBackColor = False
        '
        'Colori5
        '
        Me.Colori5.AccessibleDescription = "Nero-Bianco-Grande"
        Me.Colori5.AccessibleName = "Nero-Bianco-Grande"
        Me.Colori5.BackColor = My.MySettings.Default.Nero
        Me.Colori5.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori5.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Grande", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori5.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Bianco", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori5.Font = My.MySettings.Default.Grande
        Me.Colori5.ForeColor = My.MySettings.Default.Bianco
        Me.Colori5.Location = New System.Drawing.Point(504, 34)
        Me.Colori5.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori5.Name = "Colori5"
        Me.Colori5.Size = New System.Drawing.Size(100, 47)
        Me.Colori5.TabIndex = 5
        Me.Colori5.Text = "Nero"
        Me.Colori5.UseVisualStyleBackColor = False
        '
        'Colori4
        '
        Me.Colori4.AccessibleDescription = "Nero-Bianco-Piccolo"
        Me.Colori4.AccessibleName = "Nero-Bianco-Piccolo"
        Me.Colori4.BackColor = My.MySettings.Default.Nero
        Me.Colori4.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "Medio", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori4.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Nero", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori4.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Bianco", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Colori4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Colori4.Font = My.MySettings.Default.Medio
        Me.Colori4.ForeColor = My.MySettings.Default.Bianco
        Me.Colori4.Location = New System.Drawing.Point(382, 34)
        Me.Colori4.Margin = New System.Windows.Forms.Padding(4)
        Me.Colori4.Name = "Colori4"
        Me.Colori4.Size = New System.Drawing.Size(100, 47)
        Me.Colori4.TabIndex = 4
        Me.Colori4.Text = "Nero"
        Me.Colori4.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSize = True
        Me.GroupBox2.BackColor = My.MySettings.Default.SelBackColor
        Me.GroupBox2.Controls.Add(Me.txtPassword)
        Me.GroupBox2.Controls.Add(Me.txtUserName)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CheckMemorizza)
        Me.GroupBox2.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox2.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox2.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox2.Font = My.MySettings.Default.SelFontSize
        Me.GroupBox2.ForeColor = My.MySettings.Default.SelForeColor
        Me.GroupBox2.Location = New System.Drawing.Point(16, 188)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(747, 159)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Credenziali di accesso"
        '
        'txtPassword
        '
        Me.txtPassword.AccessibleDescription = "Password"
        Me.txtPassword.AccessibleName = "Password"
        Me.txtPassword.BackColor = My.MySettings.Default.SelBackColor
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmSettings_txtPassword_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmSettings_txtPassword_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPassword.Font = My.MySettings.Default.SelFontSize
        Me.txtPassword.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtPassword.Location = My.MySettings.Default.FrmSettings_txtPassword_SelLocation
        Me.txtPassword.MaxLength = 100
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = My.MySettings.Default.FrmSettings_txtPassword_SelSize
        Me.txtPassword.TabIndex = 14
        '
        'txtUserName
        '
        Me.txtUserName.AccessibleDescription = "Utente"
        Me.txtUserName.AccessibleName = "Utente"
        Me.txtUserName.BackColor = My.MySettings.Default.SelBackColor
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmSettings_txtUsername_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmSettings_txtUsername_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtUserName.Font = My.MySettings.Default.SelFontSize
        Me.txtUserName.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtUserName.Location = My.MySettings.Default.FrmSettings_txtUsername_SelLocation
        Me.txtUserName.MaxLength = 100
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = My.MySettings.Default.FrmSettings_txtUsername_SelSize
        Me.txtUserName.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = My.MySettings.Default.SelBackColor
        Me.Label2.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label2.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label2.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label2.Font = My.MySettings.Default.SelFontSize
        Me.Label2.ForeColor = My.MySettings.Default.SelForeColor
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(18, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = My.MySettings.Default.SelBackColor
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.Font = My.MySettings.Default.SelFontSize
        Me.Label1.ForeColor = My.MySettings.Default.SelForeColor
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(18, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Utente"
        '
        'CheckMemorizza
        '
        Me.CheckMemorizza.AccessibleDescription = "Avvio Automatico"
        Me.CheckMemorizza.AccessibleName = "AvvioAutomatico"
        Me.CheckMemorizza.AutoSize = True
        Me.CheckMemorizza.BackColor = My.MySettings.Default.SelBackColor
        Me.CheckMemorizza.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckMemorizza.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckMemorizza.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckMemorizza.Font = My.MySettings.Default.SelFontSize
        Me.CheckMemorizza.ForeColor = My.MySettings.Default.SelForeColor
        Me.CheckMemorizza.Location = New System.Drawing.Point(21, 117)
        Me.CheckMemorizza.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CheckMemorizza.Name = "CheckMemorizza"
        Me.CheckMemorizza.Size = New System.Drawing.Size(108, 17)
        Me.CheckMemorizza.TabIndex = 15
        Me.CheckMemorizza.Text = "Avvio automatico"
        Me.CheckMemorizza.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 787)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(774, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'GroupBox3
        '
        Me.GroupBox3.AutoSize = True
        Me.GroupBox3.BackColor = My.MySettings.Default.SelBackColor
        Me.GroupBox3.Controls.Add(Me.BtnDirSearch)
        Me.GroupBox3.Controls.Add(Me.txtPathDest)
        Me.GroupBox3.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox3.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox3.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox3.Font = My.MySettings.Default.SelFontSize
        Me.GroupBox3.ForeColor = My.MySettings.Default.SelForeColor
        Me.GroupBox3.Location = New System.Drawing.Point(16, 626)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(746, 71)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cartella destinazione audiolibri scaricati"
        '
        'BtnDirSearch
        '
        Me.BtnDirSearch.AccessibleDescription = "Scelta destinazione audiolibri"
        Me.BtnDirSearch.AccessibleName = "SceltaDestinazione"
        Me.BtnDirSearch.BackColor = My.MySettings.Default.SelBackColor
        Me.BtnDirSearch.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnDirSearch.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnDirSearch.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnDirSearch.FlatAppearance.BorderSize = 0
        Me.BtnDirSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDirSearch.Font = My.MySettings.Default.SelFontSize
        Me.BtnDirSearch.ForeColor = My.MySettings.Default.SelForeColor
        Me.BtnDirSearch.Image = My.Resources.Resources.apri_cartella
        Me.BtnDirSearch.Location = New System.Drawing.Point(716, 30)
        Me.BtnDirSearch.Name = "BtnDirSearch"
        Me.BtnDirSearch.Size = New System.Drawing.Size(24, 20)
        Me.BtnDirSearch.TabIndex = 23
        Me.BtnDirSearch.Text = "..."
        Me.BtnDirSearch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDirSearch.UseVisualStyleBackColor = False
        '
        'txtPathDest
        '
        Me.txtPathDest.AccessibleDescription = "Users login name"
        Me.txtPathDest.AccessibleName = "User Name"
        Me.txtPathDest.BackColor = My.MySettings.Default.SelBackColor
        Me.txtPathDest.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPathDest.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPathDest.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPathDest.Font = My.MySettings.Default.SelFontSize
        Me.txtPathDest.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtPathDest.Location = New System.Drawing.Point(6, 32)
        Me.txtPathDest.MaxLength = 8
        Me.txtPathDest.Name = "txtPathDest"
        Me.txtPathDest.ReadOnly = True
        Me.txtPathDest.Size = New System.Drawing.Size(704, 20)
        Me.txtPathDest.TabIndex = 22
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Personal
        '
        'GroupBox4
        '
        Me.GroupBox4.AutoSize = True
        Me.GroupBox4.BackColor = My.MySettings.Default.SelBackColor
        Me.GroupBox4.Controls.Add(Me.txtProxyDomain)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.chkProxyServer)
        Me.GroupBox4.Controls.Add(Me.txtProxyPort)
        Me.GroupBox4.Controls.Add(Me.txtProxyServer)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.txtProxyUserName)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.txtProxyPassword)
        Me.GroupBox4.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox4.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox4.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox4.Font = My.MySettings.Default.SelFontSize
        Me.GroupBox4.ForeColor = My.MySettings.Default.SelForeColor
        Me.GroupBox4.Location = New System.Drawing.Point(16, 381)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(745, 212)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Impostazione del Proxy"
        '
        'txtProxyDomain
        '
        Me.txtProxyDomain.AccessibleDescription = "Proxy Dominio"
        Me.txtProxyDomain.AccessibleName = "ProxyDomain"
        Me.txtProxyDomain.BackColor = My.MySettings.Default.SelBackColor
        Me.txtProxyDomain.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyDomain.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyDomain.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyDomain.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmSettings_txtProxyDomain_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyDomain.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmSettings_txtProxyDomain_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyDomain.Enabled = False
        Me.txtProxyDomain.Font = My.MySettings.Default.SelFontSize
        Me.txtProxyDomain.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtProxyDomain.Location = My.MySettings.Default.FrmSettings_txtProxyDomain_SelLocation
        Me.txtProxyDomain.MaxLength = 32
        Me.txtProxyDomain.Name = "txtProxyDomain"
        Me.txtProxyDomain.Size = My.MySettings.Default.FrmSettings_txtProxyDomain_SelSize
        Me.txtProxyDomain.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = My.MySettings.Default.SelBackColor
        Me.Label7.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label7.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label7.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label7.Font = My.MySettings.Default.SelFontSize
        Me.Label7.ForeColor = My.MySettings.Default.SelForeColor
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(18, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Dominio"
        '
        'chkProxyServer
        '
        Me.chkProxyServer.AccessibleDescription = "Usa Proxy Server"
        Me.chkProxyServer.AccessibleName = "Usa Proxy Server"
        Me.chkProxyServer.AutoSize = True
        Me.chkProxyServer.BackColor = My.MySettings.Default.SelBackColor
        Me.chkProxyServer.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkProxyServer.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkProxyServer.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkProxyServer.Font = My.MySettings.Default.SelFontSize
        Me.chkProxyServer.ForeColor = My.MySettings.Default.SelForeColor
        Me.chkProxyServer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkProxyServer.Location = New System.Drawing.Point(17, 37)
        Me.chkProxyServer.Name = "chkProxyServer"
        Me.chkProxyServer.Size = New System.Drawing.Size(108, 17)
        Me.chkProxyServer.TabIndex = 16
        Me.chkProxyServer.Text = "Usa Proxy Server"
        Me.chkProxyServer.UseVisualStyleBackColor = False
        '
        'txtProxyPort
        '
        Me.txtProxyPort.AccessibleDescription = "Proxy Port"
        Me.txtProxyPort.AccessibleName = "ProxyPort"
        Me.txtProxyPort.BackColor = My.MySettings.Default.SelBackColor
        Me.txtProxyPort.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPort.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPort.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPort.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmSettings_txtProxyPort_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPort.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmSettings_txtProxyPort_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPort.Enabled = False
        Me.txtProxyPort.Font = My.MySettings.Default.SelFontSize
        Me.txtProxyPort.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtProxyPort.Location = My.MySettings.Default.FrmSettings_txtProxyPort_SelLocation
        Me.txtProxyPort.MaxLength = 5
        Me.txtProxyPort.Name = "txtProxyPort"
        Me.txtProxyPort.Size = My.MySettings.Default.FrmSettings_txtProxyPort_SelSize
        Me.txtProxyPort.TabIndex = 18
        '
        'txtProxyServer
        '
        Me.txtProxyServer.AccessibleDescription = "Proxy Server"
        Me.txtProxyServer.AccessibleName = "ProxyServer"
        Me.txtProxyServer.BackColor = My.MySettings.Default.SelBackColor
        Me.txtProxyServer.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyServer.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyServer.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyServer.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmSettings_txtProxyServer_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyServer.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmSettings_txtProxyServer_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyServer.Enabled = False
        Me.txtProxyServer.Font = My.MySettings.Default.SelFontSize
        Me.txtProxyServer.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtProxyServer.Location = My.MySettings.Default.FrmSettings_txtProxyServer_SelLocation
        Me.txtProxyServer.MaxLength = 32
        Me.txtProxyServer.Name = "txtProxyServer"
        Me.txtProxyServer.Size = My.MySettings.Default.FrmSettings_txtProxyServer_SelSize
        Me.txtProxyServer.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = My.MySettings.Default.SelBackColor
        Me.Label5.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label5.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label5.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label5.Font = My.MySettings.Default.SelFontSize
        Me.Label5.ForeColor = My.MySettings.Default.SelForeColor
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(18, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Server / Porta"
        '
        'txtProxyUserName
        '
        Me.txtProxyUserName.AccessibleDescription = "Proxy Utente"
        Me.txtProxyUserName.AccessibleName = "ProxyUtente"
        Me.txtProxyUserName.BackColor = My.MySettings.Default.SelBackColor
        Me.txtProxyUserName.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyUserName.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyUserName.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyUserName.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmSettings_txtProxyUsername_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyUserName.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmSettings_txtProxyUsername_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyUserName.Enabled = False
        Me.txtProxyUserName.Font = My.MySettings.Default.SelFontSize
        Me.txtProxyUserName.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtProxyUserName.Location = My.MySettings.Default.FrmSettings_txtProxyUsername_SelLocation
        Me.txtProxyUserName.MaxLength = 32
        Me.txtProxyUserName.Name = "txtProxyUserName"
        Me.txtProxyUserName.Size = My.MySettings.Default.FrmSettings_txtProxyUsername_SelSize
        Me.txtProxyUserName.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = My.MySettings.Default.SelBackColor
        Me.Label3.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label3.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label3.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label3.Font = My.MySettings.Default.SelFontSize
        Me.Label3.ForeColor = My.MySettings.Default.SelForeColor
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(14, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Utente / Password"
        '
        'txtProxyPassword
        '
        Me.txtProxyPassword.AccessibleDescription = "Proxy Password"
        Me.txtProxyPassword.AccessibleName = "ProxyPassword"
        Me.txtProxyPassword.BackColor = My.MySettings.Default.SelBackColor
        Me.txtProxyPassword.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPassword.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPassword.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPassword.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FrmSettings_txtProxyPassword_SelLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPassword.DataBindings.Add(New System.Windows.Forms.Binding("Size", My.MySettings.Default, "FrmSettings_txtProxyPassword_SelSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtProxyPassword.Enabled = False
        Me.txtProxyPassword.Font = My.MySettings.Default.SelFontSize
        Me.txtProxyPassword.ForeColor = My.MySettings.Default.SelForeColor
        Me.txtProxyPassword.Location = My.MySettings.Default.FrmSettings_txtProxyPassword_SelLocation
        Me.txtProxyPassword.MaxLength = 32
        Me.txtProxyPassword.Name = "txtProxyPassword"
        Me.txtProxyPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtProxyPassword.Size = My.MySettings.Default.FrmSettings_txtProxyPassword_SelSize
        Me.txtProxyPassword.TabIndex = 21
        '
        'frmSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = My.MySettings.Default.SelBackColor
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(774, 809)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = My.MySettings.Default.SelFontSize
        Me.ForeColor = My.MySettings.Default.SelForeColor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(780, 837)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(780, 837)
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opzioni"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Colori1 As System.Windows.Forms.Button
    Friend WithEvents Colori2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Colori5 As System.Windows.Forms.Button
    Friend WithEvents Colori4 As System.Windows.Forms.Button
    Friend WithEvents Colori11 As System.Windows.Forms.Button
    Friend WithEvents Colori10 As System.Windows.Forms.Button
    Friend WithEvents Colori8 As System.Windows.Forms.Button
    Friend WithEvents Colori7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckMemorizza As System.Windows.Forms.CheckBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPathDest As System.Windows.Forms.TextBox
    Friend WithEvents BtnDirSearch As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtProxyServer As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtProxyUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtProxyPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtProxyPort As System.Windows.Forms.TextBox
    Friend WithEvents chkProxyServer As System.Windows.Forms.CheckBox
    Friend WithEvents txtProxyDomain As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Colori12 As System.Windows.Forms.Button
    Friend WithEvents Colori6 As System.Windows.Forms.Button
    Friend WithEvents Colori9 As System.Windows.Forms.Button
    Friend WithEvents Colori3 As System.Windows.Forms.Button

End Class

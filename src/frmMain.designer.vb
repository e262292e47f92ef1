<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TreeViewLibri As System.Windows.Forms.TreeView
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnSeleziona As System.Windows.Forms.Button
    Friend WithEvents BtnScarica As System.Windows.Forms.Button
    Friend WithEvents btnOpenFolder As System.Windows.Forms.Button
    Friend WithEvents BGWDownload As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBoxButtons As System.Windows.Forms.GroupBox
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDaisy As System.Windows.Forms.CheckBox
    Friend WithEvents btnApriClipPayer As System.Windows.Forms.Button
    Friend WithEvents GroupBoxImage As System.Windows.Forms.GroupBox
    Friend WithEvents btnExpand As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnScaricaRALVEVAN As System.Windows.Forms.Button
    Public WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBoxTreeView As System.Windows.Forms.GroupBox
    Friend WithEvents btnElimina As Button
    Friend WithEvents btnAggiorna As Button
    Friend WithEvents BtnMP3 As Button
    Friend WithEvents btnArresta As Button
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuAbout = New System.Windows.Forms.MenuItem()
        Me.BGWDownload = New System.ComponentModel.BackgroundWorker()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.TreeViewLibri = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBoxButtons = New System.Windows.Forms.GroupBox()
        Me.btnArresta = New System.Windows.Forms.Button()
        Me.BtnMP3 = New System.Windows.Forms.Button()
        Me.btnAggiorna = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnScaricaRALVEVAN = New System.Windows.Forms.Button()
        Me.btnExpand = New System.Windows.Forms.Button()
        Me.btnApriClipPayer = New System.Windows.Forms.Button()
        Me.CheckBoxDaisy = New System.Windows.Forms.CheckBox()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnOpenFolder = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnSeleziona = New System.Windows.Forms.Button()
        Me.BtnScarica = New System.Windows.Forms.Button()
        Me.GroupBoxImage = New System.Windows.Forms.GroupBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        ' Mono's NotifyIcon(IContainer) leaves the container out, so the form would not dispose the icon.
        Me.components.Add(Me.NotifyIcon1)
        Me.GroupBoxTreeView = New System.Windows.Forms.GroupBox()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBoxButtons.SuspendLayout()
        Me.GroupBoxTreeView.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExit})
        resources.ApplyResources(Me.mnuFile, "mnuFile")
        '
        'mnuExit
        '
        Me.mnuExit.Index = 0
        resources.ApplyResources(Me.mnuExit, "mnuExit")
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 1
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout})
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 0
        resources.ApplyResources(Me.mnuAbout, "mnuAbout")
        '
        'BGWDownload
        '
        Me.BGWDownload.WorkerReportsProgress = True
        Me.BGWDownload.WorkerSupportsCancellation = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel, Me.ToolStripStatusLabel1, Me.StatusProgressBar})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.SizingGrip = False
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusLabel.Font = My.MySettings.Default.Medio
        Me.StatusLabel.ForeColor = System.Drawing.Color.Black
        Me.StatusLabel.Name = "StatusLabel"
        resources.ApplyResources(Me.StatusLabel, "StatusLabel")
        Me.StatusLabel.Spring = True
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'StatusProgressBar
        '
        Me.StatusProgressBar.AutoToolTip = True
        Me.StatusProgressBar.BackColor = System.Drawing.Color.Lavender
        resources.ApplyResources(Me.StatusProgressBar, "StatusProgressBar")
        Me.StatusProgressBar.ForeColor = System.Drawing.Color.Blue
        Me.StatusProgressBar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.StatusProgressBar.Name = "StatusProgressBar"
        Me.StatusProgressBar.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        '
        'TreeViewLibri
        '
        Me.TreeViewLibri.AllowDrop = True
        Me.TreeViewLibri.BackColor = My.MySettings.Default.SelBackColor
        Me.TreeViewLibri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeViewLibri.CheckBoxes = True
        Me.TreeViewLibri.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TreeViewLibri.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TreeViewLibri.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TreeViewLibri.DataBindings.Add(New System.Windows.Forms.Binding("LineColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TreeViewLibri.DataBindings.Add(New System.Windows.Forms.Binding("Indent", My.MySettings.Default, "FrmMain_SelTreeRowSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TreeViewLibri.DataBindings.Add(New System.Windows.Forms.Binding("ItemHeight", My.MySettings.Default, "FrmMain_SelTreeRowSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TreeViewLibri.Font = My.MySettings.Default.SelFontSize
        Me.TreeViewLibri.ForeColor = My.MySettings.Default.SelForeColor
        resources.ApplyResources(Me.TreeViewLibri, "TreeViewLibri")
        Me.TreeViewLibri.ImageList = Me.ImageList1
        Me.TreeViewLibri.Indent = My.MySettings.Default.FrmMain_SelTreeRowSize
        Me.TreeViewLibri.ItemHeight = My.MySettings.Default.FrmMain_SelTreeRowSize
        Me.TreeViewLibri.LineColor = My.MySettings.Default.SelForeColor
        Me.TreeViewLibri.Name = "TreeViewLibri"
        Me.TreeViewLibri.ShowNodeToolTips = True
        Me.TreeViewLibri.ShowRootLines = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "libro")
        Me.ImageList1.Images.SetKeyName(1, "capitolo")
        '
        'GroupBoxButtons
        '
        Me.GroupBoxButtons.BackColor = My.MySettings.Default.SelBackColor
        Me.GroupBoxButtons.Controls.Add(Me.btnArresta)
        Me.GroupBoxButtons.Controls.Add(Me.BtnMP3)
        Me.GroupBoxButtons.Controls.Add(Me.btnAggiorna)
        Me.GroupBoxButtons.Controls.Add(Me.btnElimina)
        Me.GroupBoxButtons.Controls.Add(Me.btnScaricaRALVEVAN)
        Me.GroupBoxButtons.Controls.Add(Me.btnExpand)
        Me.GroupBoxButtons.Controls.Add(Me.btnApriClipPayer)
        Me.GroupBoxButtons.Controls.Add(Me.CheckBoxDaisy)
        Me.GroupBoxButtons.Controls.Add(Me.btnEsci)
        Me.GroupBoxButtons.Controls.Add(Me.btnOpenFolder)
        Me.GroupBoxButtons.Controls.Add(Me.btnSettings)
        Me.GroupBoxButtons.Controls.Add(Me.btnSeleziona)
        Me.GroupBoxButtons.Controls.Add(Me.BtnScarica)
        Me.GroupBoxButtons.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBoxButtons.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBoxButtons.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBoxButtons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBoxButtons.Font = My.MySettings.Default.SelFontSize
        Me.GroupBoxButtons.ForeColor = My.MySettings.Default.SelForeColor
        resources.ApplyResources(Me.GroupBoxButtons, "GroupBoxButtons")
        Me.GroupBoxButtons.Name = "GroupBoxButtons"
        Me.GroupBoxButtons.TabStop = False
        '
        'btnArresta
        '
        resources.ApplyResources(Me.btnArresta, "btnArresta")
        Me.btnArresta.BackColor = My.MySettings.Default.SelBackColor
        Me.btnArresta.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnArresta.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnArresta.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnArresta.Font = My.MySettings.Default.SelFontSize
        Me.btnArresta.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnArresta.Image = My.Resources.Resources.interrompi
        Me.btnArresta.Name = "btnArresta"
        Me.btnArresta.UseVisualStyleBackColor = False
        '
        'BtnMP3
        '
        resources.ApplyResources(Me.BtnMP3, "BtnMP3")
        Me.BtnMP3.BackColor = My.MySettings.Default.SelBackColor
        Me.BtnMP3.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnMP3.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnMP3.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnMP3.Font = My.MySettings.Default.SelFontSize
        Me.BtnMP3.ForeColor = My.MySettings.Default.SelForeColor
        Me.BtnMP3.Image = My.Resources.Resources.play1
        Me.BtnMP3.Name = "BtnMP3"
        Me.BtnMP3.UseVisualStyleBackColor = False
        '
        'btnAggiorna
        '
        resources.ApplyResources(Me.btnAggiorna, "btnAggiorna")
        Me.btnAggiorna.BackColor = My.MySettings.Default.SelBackColor
        Me.btnAggiorna.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAggiorna.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAggiorna.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAggiorna.Font = My.MySettings.Default.SelFontSize
        Me.btnAggiorna.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnAggiorna.Image = My.Resources.Resources.download
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        resources.ApplyResources(Me.btnElimina, "btnElimina")
        Me.btnElimina.BackColor = My.MySettings.Default.SelBackColor
        Me.btnElimina.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnElimina.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnElimina.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnElimina.Font = My.MySettings.Default.SelFontSize
        Me.btnElimina.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnElimina.Image = My.Resources.Resources.elimina
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'btnScaricaRALVEVAN
        '
        resources.ApplyResources(Me.btnScaricaRALVEVAN, "btnScaricaRALVEVAN")
        Me.btnScaricaRALVEVAN.AllowDrop = True
        Me.btnScaricaRALVEVAN.BackColor = My.MySettings.Default.SelBackColor
        Me.btnScaricaRALVEVAN.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnScaricaRALVEVAN.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnScaricaRALVEVAN.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnScaricaRALVEVAN.Font = My.MySettings.Default.SelFontSize
        Me.btnScaricaRALVEVAN.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnScaricaRALVEVAN.Image = My.Resources.Resources.scarica
        Me.btnScaricaRALVEVAN.Name = "btnScaricaRALVEVAN"
        Me.btnScaricaRALVEVAN.UseVisualStyleBackColor = False
        '
        'btnExpand
        '
        resources.ApplyResources(Me.btnExpand, "btnExpand")
        Me.btnExpand.BackColor = My.MySettings.Default.SelBackColor
        Me.btnExpand.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExpand.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExpand.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExpand.Font = My.MySettings.Default.SelFontSize
        Me.btnExpand.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnExpand.Image = My.Resources.Resources.add_file16
        Me.btnExpand.Name = "btnExpand"
        Me.btnExpand.UseVisualStyleBackColor = False
        '
        'btnApriClipPayer
        '
        resources.ApplyResources(Me.btnApriClipPayer, "btnApriClipPayer")
        Me.btnApriClipPayer.BackColor = My.MySettings.Default.SelBackColor
        Me.btnApriClipPayer.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnApriClipPayer.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnApriClipPayer.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnApriClipPayer.Font = My.MySettings.Default.SelFontSize
        Me.btnApriClipPayer.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnApriClipPayer.Image = My.Resources.Resources.play1
        Me.btnApriClipPayer.Name = "btnApriClipPayer"
        Me.btnApriClipPayer.UseVisualStyleBackColor = False
        '
        'CheckBoxDaisy
        '
        resources.ApplyResources(Me.CheckBoxDaisy, "CheckBoxDaisy")
        Me.CheckBoxDaisy.BackColor = My.MySettings.Default.SelBackColor
        Me.CheckBoxDaisy.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxDaisy.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxDaisy.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxDaisy.Font = My.MySettings.Default.SelFontSize
        Me.CheckBoxDaisy.ForeColor = My.MySettings.Default.SelForeColor
        Me.CheckBoxDaisy.Name = "CheckBoxDaisy"
        Me.CheckBoxDaisy.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        resources.ApplyResources(Me.btnEsci, "btnEsci")
        Me.btnEsci.BackColor = My.MySettings.Default.SelBackColor
        Me.btnEsci.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnEsci.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnEsci.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Font = My.MySettings.Default.SelFontSize
        Me.btnEsci.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnEsci.Image = My.Resources.Resources.chiudi
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnOpenFolder
        '
        resources.ApplyResources(Me.btnOpenFolder, "btnOpenFolder")
        Me.btnOpenFolder.BackColor = My.MySettings.Default.SelBackColor
        Me.btnOpenFolder.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnOpenFolder.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnOpenFolder.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnOpenFolder.Font = My.MySettings.Default.SelFontSize
        Me.btnOpenFolder.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnOpenFolder.Image = My.Resources.Resources.apri_cartella
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.btnOpenFolder.UseVisualStyleBackColor = False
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
        'btnSeleziona
        '
        resources.ApplyResources(Me.btnSeleziona, "btnSeleziona")
        Me.btnSeleziona.BackColor = My.MySettings.Default.SelBackColor
        Me.btnSeleziona.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSeleziona.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSeleziona.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSeleziona.Font = My.MySettings.Default.SelFontSize
        Me.btnSeleziona.ForeColor = My.MySettings.Default.SelForeColor
        Me.btnSeleziona.Image = My.Resources.Resources.check
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.UseVisualStyleBackColor = False
        '
        'BtnScarica
        '
        resources.ApplyResources(Me.BtnScarica, "BtnScarica")
        Me.BtnScarica.BackColor = My.MySettings.Default.SelBackColor
        Me.BtnScarica.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnScarica.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnScarica.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BtnScarica.Font = My.MySettings.Default.SelFontSize
        Me.BtnScarica.ForeColor = My.MySettings.Default.SelForeColor
        Me.BtnScarica.Image = My.Resources.Resources.scarica
        Me.BtnScarica.Name = "BtnScarica"
        Me.BtnScarica.UseVisualStyleBackColor = False
        '
        'GroupBoxImage
        '
        Me.GroupBoxImage.BackColor = My.MySettings.Default.Bianco
        Me.GroupBoxImage.BackgroundImage = My.Resources.Resources.logo_main
        resources.ApplyResources(Me.GroupBoxImage, "GroupBoxImage")
        Me.GroupBoxImage.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Bianco", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBoxImage.Name = "GroupBoxImage"
        Me.GroupBoxImage.TabStop = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'GroupBoxTreeView
        '
        Me.GroupBoxTreeView.BackColor = My.MySettings.Default.SelBackColor
        Me.GroupBoxTreeView.Controls.Add(Me.TreeViewLibri)
        Me.GroupBoxTreeView.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBoxTreeView.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBoxTreeView.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBoxTreeView.Font = My.MySettings.Default.SelFontSize
        Me.GroupBoxTreeView.ForeColor = My.MySettings.Default.SelForeColor
        resources.ApplyResources(Me.GroupBoxTreeView, "GroupBoxTreeView")
        Me.GroupBoxTreeView.Name = "GroupBoxTreeView"
        Me.GroupBoxTreeView.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackColor = My.MySettings.Default.SelBackColor
        Me.Controls.Add(Me.GroupBoxTreeView)
        Me.Controls.Add(Me.GroupBoxImage)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBoxButtons)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "SelBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "SelFontSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "SelForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AppTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = My.MySettings.Default.SelFontSize
        Me.ForeColor = My.MySettings.Default.SelForeColor
        Me.MaximizeBox = False
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = My.MySettings.Default.AppTitle
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBoxButtons.ResumeLayout(False)
        Me.GroupBoxButtons.PerformLayout()
        Me.GroupBoxTreeView.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

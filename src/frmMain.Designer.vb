Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFilePrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHistoryFilePath0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHistoryFilePath1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHistoryFilePath2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHistoryFilePath3 = New System.Windows.Forms.ToolStripMenuItem
        Me.SepHistoryFilePath3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTestComm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGrafico = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExportData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEquipamento = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPreferencia = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuLangPortuguese = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLangEnglish = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuWebBrowser = New System.Windows.Forms.ToolStripMenuItem
        Me.tbToolBar = New System.Windows.Forms.ToolStrip
        Me._tbToolBar_Open = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_Save = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me._tbToolBar_Print = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me._tbToolBar_Search = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_Grafico = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_RecortePoligono = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_Isolinhas = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_IC_3D = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_Stat = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_Exportar = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_Web = New System.Windows.Forms.ToolStripButton
        Me._tbToolBar_Help = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.sbStatusBar = New System.Windows.Forms.StatusStrip
        Me.stBarLblLANNETOR = New System.Windows.Forms.ToolStripStatusLabel
        Me.sbStatusBar_Panel3 = New System.Windows.Forms.ToolStripProgressBar
        Me.stBarTitle = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBarLblEquip = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBarLblOnOff = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBarLblStatusFileModify = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBarLblStatusTypeComm = New System.Windows.Forms.ToolStripStatusLabel
        Me.sbarLbl_Rx = New System.Windows.Forms.ToolStripStatusLabel
        Me.sbarLbl_Tx = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBarLblStatusBetaVersion = New System.Windows.Forms.ToolStripStatusLabel
        Me.WskLANNETOR = New AxMSWinsockLib.AxWinsock
        Me.OdbcSelectCommand1 = New System.Data.Odbc.OdbcCommand
        Me.OdbcInsertCommand1 = New System.Data.Odbc.OdbcCommand
        Me.OdbcUpdateCommand1 = New System.Data.Odbc.OdbcCommand
        Me.OdbcDeleteCommand1 = New System.Data.Odbc.OdbcCommand
        Me.daCalc_Aux = New System.Data.Odbc.OdbcDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.daCalcAux = New System.Data.OleDb.OleDbDataAdapter
        Me.bgwThreadFillGraficoIso = New System.ComponentModel.BackgroundWorker
        Me.MSComm1 = New AxMSCommLib.AxMSComm
        Me.bgwThreadGeraArquivoHTML = New System.ComponentModel.BackgroundWorker
        Me.bgwThread_CalcRP = New System.ComponentModel.BackgroundWorker
        Me.daAquisicao = New System.Data.OleDb.OleDbDataAdapter
        Me.OleInsert = New System.Data.OleDb.OleDbCommand
        Me.OleSelect = New System.Data.OleDb.OleDbCommand
        Me.OleUpdate = New System.Data.OleDb.OleDbCommand
        Me.DsTrabalho1 = New EvdaVia.dsTrabalho
        Me.MenuStrip.SuspendLayout()
        Me.tbToolBar.SuspendLayout()
        Me.sbStatusBar.SuspendLayout()
        CType(Me.WskLANNETOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTrabalho1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ToolsMenu, Me.ViewMenu, Me.EditMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(772, 24)
        Me.MenuStrip.TabIndex = 6
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileOpen, Me.ToolStripSeparator3, Me.mnuFileSave, Me.mnuFileSaveAs, Me.ToolStripSeparator4, Me.mnuFilePrint, Me.mnuFileClose, Me.ToolStripSeparator5, Me.mnuHistoryFilePath0, Me.mnuHistoryFilePath1, Me.mnuHistoryFilePath2, Me.mnuHistoryFilePath3, Me.SepHistoryFilePath3, Me.mnuFileExit})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Image = CType(resources.GetObject("mnuFileOpen.Image"), System.Drawing.Image)
        Me.mnuFileOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileOpen.Size = New System.Drawing.Size(146, 22)
        Me.mnuFileOpen.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(143, 6)
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Image = CType(resources.GetObject("mnuFileSave.Image"), System.Drawing.Image)
        Me.mnuFileSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuFileSave.Size = New System.Drawing.Size(146, 22)
        Me.mnuFileSave.Text = "&Save"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(146, 22)
        Me.mnuFileSaveAs.Text = "Save &As"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(143, 6)
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Image = CType(resources.GetObject("mnuFilePrint.Image"), System.Drawing.Image)
        Me.mnuFilePrint.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFilePrint.Name = "mnuFilePrint"
        Me.mnuFilePrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuFilePrint.Size = New System.Drawing.Size(146, 22)
        Me.mnuFilePrint.Text = "&Print"
        '
        'mnuFileClose
        '
        Me.mnuFileClose.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileClose.Name = "mnuFileClose"
        Me.mnuFileClose.Size = New System.Drawing.Size(146, 22)
        Me.mnuFileClose.Text = "&Close"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(143, 6)
        '
        'mnuHistoryFilePath0
        '
        Me.mnuHistoryFilePath0.Name = "mnuHistoryFilePath0"
        Me.mnuHistoryFilePath0.Size = New System.Drawing.Size(146, 22)
        Me.mnuHistoryFilePath0.Text = "FilePath0"
        '
        'mnuHistoryFilePath1
        '
        Me.mnuHistoryFilePath1.Name = "mnuHistoryFilePath1"
        Me.mnuHistoryFilePath1.Size = New System.Drawing.Size(146, 22)
        Me.mnuHistoryFilePath1.Text = "FilePath1"
        '
        'mnuHistoryFilePath2
        '
        Me.mnuHistoryFilePath2.Name = "mnuHistoryFilePath2"
        Me.mnuHistoryFilePath2.Size = New System.Drawing.Size(146, 22)
        Me.mnuHistoryFilePath2.Text = "FilePath2"
        '
        'mnuHistoryFilePath3
        '
        Me.mnuHistoryFilePath3.Name = "mnuHistoryFilePath3"
        Me.mnuHistoryFilePath3.Size = New System.Drawing.Size(146, 22)
        Me.mnuHistoryFilePath3.Text = "FilePath3"
        '
        'SepHistoryFilePath3
        '
        Me.SepHistoryFilePath3.Name = "SepHistoryFilePath3"
        Me.SepHistoryFilePath3.Size = New System.Drawing.Size(143, 6)
        Me.SepHistoryFilePath3.Visible = False
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(146, 22)
        Me.mnuFileExit.Text = "E&xit"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSearch, Me.ToolStripSeparator9, Me.mnuTestComm, Me.ToolStripSeparator12, Me.mnuGrafico, Me.ToolStripSeparator13, Me.mnuExportData, Me.ToolStripSeparator14, Me.mnuEquipamento, Me.ToolStripSeparator15, Me.mnuPreferencia, Me.ToolStripSeparator22, Me.mnuLangPortuguese, Me.mnuLangEnglish})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(48, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'mnuSearch
        '
        Me.mnuSearch.Name = "mnuSearch"
        Me.mnuSearch.Size = New System.Drawing.Size(186, 22)
        Me.mnuSearch.Text = "&Search"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(183, 6)
        '
        'mnuTestComm
        '
        Me.mnuTestComm.Name = "mnuTestComm"
        Me.mnuTestComm.Size = New System.Drawing.Size(186, 22)
        Me.mnuTestComm.Text = "Communication &Test"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(183, 6)
        '
        'mnuGrafico
        '
        Me.mnuGrafico.Name = "mnuGrafico"
        Me.mnuGrafico.Size = New System.Drawing.Size(186, 22)
        Me.mnuGrafico.Text = "&Graphics"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(183, 6)
        '
        'mnuExportData
        '
        Me.mnuExportData.Name = "mnuExportData"
        Me.mnuExportData.Size = New System.Drawing.Size(186, 22)
        Me.mnuExportData.Text = "Export configuration"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(183, 6)
        '
        'mnuEquipamento
        '
        Me.mnuEquipamento.Name = "mnuEquipamento"
        Me.mnuEquipamento.Size = New System.Drawing.Size(186, 22)
        Me.mnuEquipamento.Text = "Equipamento"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(183, 6)
        '
        'mnuPreferencia
        '
        Me.mnuPreferencia.Name = "mnuPreferencia"
        Me.mnuPreferencia.Size = New System.Drawing.Size(186, 22)
        Me.mnuPreferencia.Text = "Preferência"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(183, 6)
        '
        'mnuLangPortuguese
        '
        Me.mnuLangPortuguese.Enabled = False
        Me.mnuLangPortuguese.Name = "mnuLangPortuguese"
        Me.mnuLangPortuguese.Size = New System.Drawing.Size(186, 22)
        Me.mnuLangPortuguese.Text = "Portuguese"
        '
        'mnuLangEnglish
        '
        Me.mnuLangEnglish.Name = "mnuLangEnglish"
        Me.mnuLangEnglish.Size = New System.Drawing.Size(186, 22)
        Me.mnuLangEnglish.Text = "English"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ToolBarToolStripMenuItem.Text = "&Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(39, 20)
        Me.EditMenu.Text = "&Edit"
        Me.EditMenu.Visible = False
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(161, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(161, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Text = "&Windows"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem, Me.ToolStripSeparator18, Me.mnuWebBrowser})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = CType(resources.GetObject("ContentsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContentsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(165, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(165, 6)
        '
        'mnuWebBrowser
        '
        Me.mnuWebBrowser.Image = CType(resources.GetObject("mnuWebBrowser.Image"), System.Drawing.Image)
        Me.mnuWebBrowser.Name = "mnuWebBrowser"
        Me.mnuWebBrowser.Size = New System.Drawing.Size(168, 22)
        Me.mnuWebBrowser.Text = "LANNETOR Web Site"
        '
        'tbToolBar
        '
        Me.tbToolBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tbToolBar.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.tbToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._tbToolBar_Open, Me._tbToolBar_Save, Me.ToolStripSeparator1, Me._tbToolBar_Print, Me.ToolStripSeparator2, Me._tbToolBar_Search, Me._tbToolBar_Grafico, Me._tbToolBar_RecortePoligono, Me._tbToolBar_Isolinhas, Me._tbToolBar_IC_3D, Me._tbToolBar_Stat, Me._tbToolBar_Exportar, Me._tbToolBar_Web, Me._tbToolBar_Help, Me.ToolStripButton1})
        Me.tbToolBar.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tbToolBar.Location = New System.Drawing.Point(0, 24)
        Me.tbToolBar.Name = "tbToolBar"
        Me.tbToolBar.Padding = New System.Windows.Forms.Padding(5)
        Me.tbToolBar.Size = New System.Drawing.Size(772, 47)
        Me.tbToolBar.TabIndex = 7
        Me.tbToolBar.Text = "ToolStrip"
        '
        '_tbToolBar_Open
        '
        Me._tbToolBar_Open.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Open.Image = CType(resources.GetObject("_tbToolBar_Open.Image"), System.Drawing.Image)
        Me._tbToolBar_Open.ImageTransparentColor = System.Drawing.Color.Black
        Me._tbToolBar_Open.Name = "_tbToolBar_Open"
        Me._tbToolBar_Open.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Open.Text = "Open"
        '
        '_tbToolBar_Save
        '
        Me._tbToolBar_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Save.Image = CType(resources.GetObject("_tbToolBar_Save.Image"), System.Drawing.Image)
        Me._tbToolBar_Save.ImageTransparentColor = System.Drawing.Color.Black
        Me._tbToolBar_Save.Name = "_tbToolBar_Save"
        Me._tbToolBar_Save.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Save.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 37)
        '
        '_tbToolBar_Print
        '
        Me._tbToolBar_Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Print.Image = CType(resources.GetObject("_tbToolBar_Print.Image"), System.Drawing.Image)
        Me._tbToolBar_Print.ImageTransparentColor = System.Drawing.Color.Black
        Me._tbToolBar_Print.Name = "_tbToolBar_Print"
        Me._tbToolBar_Print.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Print.Text = "Print"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 37)
        '
        '_tbToolBar_Search
        '
        Me._tbToolBar_Search.CheckOnClick = True
        Me._tbToolBar_Search.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Search.Image = CType(resources.GetObject("_tbToolBar_Search.Image"), System.Drawing.Image)
        Me._tbToolBar_Search.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._tbToolBar_Search.Name = "_tbToolBar_Search"
        Me._tbToolBar_Search.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Search.Text = "Transferir para PC"
        '
        '_tbToolBar_Grafico
        '
        Me._tbToolBar_Grafico.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Grafico.Image = CType(resources.GetObject("_tbToolBar_Grafico.Image"), System.Drawing.Image)
        Me._tbToolBar_Grafico.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._tbToolBar_Grafico.Name = "_tbToolBar_Grafico"
        Me._tbToolBar_Grafico.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Grafico.Text = "Gráfico amostras"
        '
        '_tbToolBar_RecortePoligono
        '
        Me._tbToolBar_RecortePoligono.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_RecortePoligono.Image = CType(resources.GetObject("_tbToolBar_RecortePoligono.Image"), System.Drawing.Image)
        Me._tbToolBar_RecortePoligono.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._tbToolBar_RecortePoligono.Name = "_tbToolBar_RecortePoligono"
        Me._tbToolBar_RecortePoligono.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_RecortePoligono.Text = "Recorte Polígono"
        '
        '_tbToolBar_Isolinhas
        '
        Me._tbToolBar_Isolinhas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Isolinhas.Image = CType(resources.GetObject("_tbToolBar_Isolinhas.Image"), System.Drawing.Image)
        Me._tbToolBar_Isolinhas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._tbToolBar_Isolinhas.Name = "_tbToolBar_Isolinhas"
        Me._tbToolBar_Isolinhas.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Isolinhas.Text = "Espacialização do IC"
        Me._tbToolBar_Isolinhas.ToolTipText = "Espacialização do IC"
        '
        '_tbToolBar_IC_3D
        '
        Me._tbToolBar_IC_3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_IC_3D.Image = CType(resources.GetObject("_tbToolBar_IC_3D.Image"), System.Drawing.Image)
        Me._tbToolBar_IC_3D.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._tbToolBar_IC_3D.Name = "_tbToolBar_IC_3D"
        Me._tbToolBar_IC_3D.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_IC_3D.Text = "Gráfico 3D"
        '
        '_tbToolBar_Stat
        '
        Me._tbToolBar_Stat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Stat.Image = CType(resources.GetObject("_tbToolBar_Stat.Image"), System.Drawing.Image)
        Me._tbToolBar_Stat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._tbToolBar_Stat.Name = "_tbToolBar_Stat"
        Me._tbToolBar_Stat.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Stat.Text = "Estatística"
        '
        '_tbToolBar_Exportar
        '
        Me._tbToolBar_Exportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Exportar.Image = CType(resources.GetObject("_tbToolBar_Exportar.Image"), System.Drawing.Image)
        Me._tbToolBar_Exportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._tbToolBar_Exportar.Name = "_tbToolBar_Exportar"
        Me._tbToolBar_Exportar.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Exportar.Text = "Exportar configuração"
        '
        '_tbToolBar_Web
        '
        Me._tbToolBar_Web.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Web.Image = CType(resources.GetObject("_tbToolBar_Web.Image"), System.Drawing.Image)
        Me._tbToolBar_Web.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._tbToolBar_Web.Name = "_tbToolBar_Web"
        Me._tbToolBar_Web.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Web.Text = "LANNETOR web site"
        '
        '_tbToolBar_Help
        '
        Me._tbToolBar_Help.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbToolBar_Help.Image = CType(resources.GetObject("_tbToolBar_Help.Image"), System.Drawing.Image)
        Me._tbToolBar_Help.ImageTransparentColor = System.Drawing.Color.Black
        Me._tbToolBar_Help.Name = "_tbToolBar_Help"
        Me._tbToolBar_Help.Size = New System.Drawing.Size(34, 34)
        Me._tbToolBar_Help.Text = "Help"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(34, 34)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.Visible = False
        '
        'sbStatusBar
        '
        Me.sbStatusBar.AutoSize = False
        Me.sbStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBarLblLANNETOR, Me.sbStatusBar_Panel3, Me.stBarTitle, Me.stBarLblEquip, Me.stBarLblOnOff, Me.stBarLblStatusFileModify, Me.stBarLblStatusTypeComm, Me.sbarLbl_Rx, Me.sbarLbl_Tx, Me.stBarLblStatusBetaVersion})
        Me.sbStatusBar.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.sbStatusBar.Location = New System.Drawing.Point(0, 379)
        Me.sbStatusBar.Name = "sbStatusBar"
        Me.sbStatusBar.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.sbStatusBar.Size = New System.Drawing.Size(772, 24)
        Me.sbStatusBar.TabIndex = 12
        '
        'stBarLblLANNETOR
        '
        Me.stBarLblLANNETOR.AutoSize = False
        Me.stBarLblLANNETOR.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBarLblLANNETOR.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBarLblLANNETOR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBarLblLANNETOR.Margin = New System.Windows.Forms.Padding(0)
        Me.stBarLblLANNETOR.Name = "stBarLblLANNETOR"
        Me.stBarLblLANNETOR.Size = New System.Drawing.Size(170, 19)
        Me.stBarLblLANNETOR.Text = "LANNETOR Automação Industrial"
        Me.stBarLblLANNETOR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sbStatusBar_Panel3
        '
        Me.sbStatusBar_Panel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.sbStatusBar_Panel3.AutoSize = False
        Me.sbStatusBar_Panel3.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.sbStatusBar_Panel3.Name = "sbStatusBar_Panel3"
        Me.sbStatusBar_Panel3.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.sbStatusBar_Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.sbStatusBar_Panel3.Size = New System.Drawing.Size(220, 23)
        Me.sbStatusBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stBarTitle
        '
        Me.stBarTitle.AutoSize = False
        Me.stBarTitle.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBarTitle.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBarTitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stBarTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBarTitle.Name = "stBarTitle"
        Me.stBarTitle.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.stBarTitle.Size = New System.Drawing.Size(200, 19)
        Me.stBarTitle.Text = "Nome Configuração"
        '
        'stBarLblEquip
        '
        Me.stBarLblEquip.AutoSize = False
        Me.stBarLblEquip.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBarLblEquip.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBarLblEquip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBarLblEquip.Name = "stBarLblEquip"
        Me.stBarLblEquip.Size = New System.Drawing.Size(80, 19)
        Me.stBarLblEquip.Spring = True
        Me.stBarLblEquip.Text = "Equip"
        '
        'stBarLblOnOff
        '
        Me.stBarLblOnOff.AutoSize = False
        Me.stBarLblOnOff.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBarLblOnOff.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBarLblOnOff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBarLblOnOff.Name = "stBarLblOnOff"
        Me.stBarLblOnOff.Size = New System.Drawing.Size(70, 19)
        Me.stBarLblOnOff.Spring = True
        Me.stBarLblOnOff.Text = "Offline"
        '
        'stBarLblStatusFileModify
        '
        Me.stBarLblStatusFileModify.AutoSize = False
        Me.stBarLblStatusFileModify.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBarLblStatusFileModify.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBarLblStatusFileModify.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBarLblStatusFileModify.Name = "stBarLblStatusFileModify"
        Me.stBarLblStatusFileModify.Size = New System.Drawing.Size(80, 19)
        Me.stBarLblStatusFileModify.Text = "Modified"
        '
        'stBarLblStatusTypeComm
        '
        Me.stBarLblStatusTypeComm.AutoSize = False
        Me.stBarLblStatusTypeComm.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBarLblStatusTypeComm.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBarLblStatusTypeComm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBarLblStatusTypeComm.Name = "stBarLblStatusTypeComm"
        Me.stBarLblStatusTypeComm.Size = New System.Drawing.Size(63, 19)
        Me.stBarLblStatusTypeComm.Text = "RS-232"
        '
        'sbarLbl_Rx
        '
        Me.sbarLbl_Rx.AutoSize = False
        Me.sbarLbl_Rx.BackColor = System.Drawing.Color.Transparent
        Me.sbarLbl_Rx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.sbarLbl_Rx.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.sbarLbl_Rx.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbarLbl_Rx.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.sbarLbl_Rx.Name = "sbarLbl_Rx"
        Me.sbarLbl_Rx.Size = New System.Drawing.Size(40, 19)
        Me.sbarLbl_Rx.Text = "Rx"
        '
        'sbarLbl_Tx
        '
        Me.sbarLbl_Tx.AutoSize = False
        Me.sbarLbl_Tx.BackColor = System.Drawing.Color.Transparent
        Me.sbarLbl_Tx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.sbarLbl_Tx.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.sbarLbl_Tx.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbarLbl_Tx.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.sbarLbl_Tx.Name = "sbarLbl_Tx"
        Me.sbarLbl_Tx.Size = New System.Drawing.Size(40, 19)
        Me.sbarLbl_Tx.Text = "Tx"
        '
        'stBarLblStatusBetaVersion
        '
        Me.stBarLblStatusBetaVersion.AutoSize = False
        Me.stBarLblStatusBetaVersion.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBarLblStatusBetaVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBarLblStatusBetaVersion.ForeColor = System.Drawing.Color.Red
        Me.stBarLblStatusBetaVersion.Name = "stBarLblStatusBetaVersion"
        Me.stBarLblStatusBetaVersion.Size = New System.Drawing.Size(77, 19)
        Me.stBarLblStatusBetaVersion.Text = "Versão BETA"
        '
        'WskLANNETOR
        '
        Me.WskLANNETOR.Enabled = True
        Me.WskLANNETOR.Location = New System.Drawing.Point(350, 165)
        Me.WskLANNETOR.Name = "WskLANNETOR"
        Me.WskLANNETOR.OcxState = CType(resources.GetObject("WskLANNETOR.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WskLANNETOR.Size = New System.Drawing.Size(28, 28)
        Me.WskLANNETOR.TabIndex = 15
        '
        'daCalc_Aux
        '
        Me.daCalc_Aux.DeleteCommand = Me.OdbcDeleteCommand1
        Me.daCalc_Aux.InsertCommand = Me.OdbcInsertCommand1
        Me.daCalc_Aux.SelectCommand = Me.OdbcSelectCommand1
        Me.daCalc_Aux.UpdateCommand = Me.OdbcUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT     [Index], Longitude_Num, Latitude_Num, X_Orig, Y_Orig, IC_Orig, D, UTM_Ea" & _
            "sting, UTM_Northing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Calc_Aux"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\EvdaVia_Trab.mdb"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO `Calc_Aux` (`Index`, `Longitude_Num`, `Latitude_Num`, `X_Orig`, `Y_O" & _
            "rig`, `IC_Orig`, `D`, `UTM_Easting`, `UTM_Northing`) VALUES (?, ?, ?, ?, ?, ?, ?" & _
            ", ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Index", System.Data.OleDb.OleDbType.SmallInt, 0, "Index"), New System.Data.OleDb.OleDbParameter("Longitude_Num", System.Data.OleDb.OleDbType.[Double], 0, "Longitude_Num"), New System.Data.OleDb.OleDbParameter("Latitude_Num", System.Data.OleDb.OleDbType.[Double], 0, "Latitude_Num"), New System.Data.OleDb.OleDbParameter("X_Orig", System.Data.OleDb.OleDbType.[Double], 0, "X_Orig"), New System.Data.OleDb.OleDbParameter("Y_Orig", System.Data.OleDb.OleDbType.[Double], 0, "Y_Orig"), New System.Data.OleDb.OleDbParameter("IC_Orig", System.Data.OleDb.OleDbType.[Double], 0, "IC_Orig"), New System.Data.OleDb.OleDbParameter("D", System.Data.OleDb.OleDbType.[Double], 0, "D"), New System.Data.OleDb.OleDbParameter("UTM_Easting", System.Data.OleDb.OleDbType.[Double], 0, "UTM_Easting"), New System.Data.OleDb.OleDbParameter("UTM_Northing", System.Data.OleDb.OleDbType.[Double], 0, "UTM_Northing")})
        '
        'daCalcAux
        '
        Me.daCalcAux.InsertCommand = Me.OleDbInsertCommand1
        Me.daCalcAux.SelectCommand = Me.OleDbSelectCommand1
        Me.daCalcAux.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Calc_Aux", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Index", "Index"), New System.Data.Common.DataColumnMapping("Longitude_Num", "Longitude_Num"), New System.Data.Common.DataColumnMapping("Latitude_Num", "Latitude_Num"), New System.Data.Common.DataColumnMapping("X_Orig", "X_Orig"), New System.Data.Common.DataColumnMapping("Y_Orig", "Y_Orig"), New System.Data.Common.DataColumnMapping("IC_Orig", "IC_Orig"), New System.Data.Common.DataColumnMapping("D", "D"), New System.Data.Common.DataColumnMapping("UTM_Easting", "UTM_Easting"), New System.Data.Common.DataColumnMapping("UTM_Northing", "UTM_Northing")})})
        '
        'bgwThreadFillGraficoIso
        '
        Me.bgwThreadFillGraficoIso.WorkerReportsProgress = True
        Me.bgwThreadFillGraficoIso.WorkerSupportsCancellation = True
        '
        'MSComm1
        '
        Me.MSComm1.Enabled = True
        Me.MSComm1.Location = New System.Drawing.Point(271, 165)
        Me.MSComm1.Name = "MSComm1"
        Me.MSComm1.OcxState = CType(resources.GetObject("MSComm1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MSComm1.Size = New System.Drawing.Size(38, 38)
        Me.MSComm1.TabIndex = 14
        '
        'bgwThreadGeraArquivoHTML
        '
        Me.bgwThreadGeraArquivoHTML.WorkerReportsProgress = True
        Me.bgwThreadGeraArquivoHTML.WorkerSupportsCancellation = True
        '
        'bgwThread_CalcRP
        '
        Me.bgwThread_CalcRP.WorkerReportsProgress = True
        Me.bgwThread_CalcRP.WorkerSupportsCancellation = True
        '
        'daAquisicao
        '
        Me.daAquisicao.InsertCommand = Me.OleInsert
        Me.daAquisicao.SelectCommand = Me.OleSelect
        Me.daAquisicao.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Aquisicoes", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Index_Amostra", "Index_Amostra"), New System.Data.Common.DataColumnMapping("Index_Registro", "Index_Registro"), New System.Data.Common.DataColumnMapping("Profundidade", "Profundidade"), New System.Data.Common.DataColumnMapping("RP_N", "RP_N"), New System.Data.Common.DataColumnMapping("RP_Pa", "RP_Pa")})})
        Me.daAquisicao.UpdateCommand = Me.OleUpdate
        '
        'OleInsert
        '
        Me.OleInsert.CommandText = "INSERT INTO `Aquisicoes` (`Index_Amostra`, `Index_Registro`, `Profundidade`, `RP_" & _
            "N`, `RP_Pa`) VALUES (?, ?, ?, ?, ?)"
        Me.OleInsert.Connection = Me.OleDbConnection1
        Me.OleInsert.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Index_Amostra", System.Data.OleDb.OleDbType.[Integer], 0, "Index_Amostra"), New System.Data.OleDb.OleDbParameter("Index_Registro", System.Data.OleDb.OleDbType.[Integer], 0, "Index_Registro"), New System.Data.OleDb.OleDbParameter("Profundidade", System.Data.OleDb.OleDbType.[Integer], 0, "Profundidade"), New System.Data.OleDb.OleDbParameter("RP_N", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(3, Byte), "RP_N", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RP_Pa", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(3, Byte), "RP_Pa", System.Data.DataRowVersion.Current, Nothing)})
        '
        'OleSelect
        '
        Me.OleSelect.CommandText = "SELECT     Index_Amostra, Index_Registro, Profundidade, RP_N, RP_Pa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Aquisicoes"
        Me.OleSelect.Connection = Me.OleDbConnection1
        '
        'OleUpdate
        '
        Me.OleUpdate.CommandText = "UPDATE `Aquisicoes` SET `Index_Amostra` = ?, `Index_Registro` = ?, `Profundidade` = ?, `RP_N` = ?, `RP_Pa` = ? WHERE (`Index_Amostra` = ?) AND (`Index_Registro` = ?)"
        Me.OleUpdate.Connection = Me.OleDbConnection1
        Me.OleUpdate.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Index_Amostra", System.Data.OleDb.OleDbType.[Integer], 0, "Index_Amostra"), New System.Data.OleDb.OleDbParameter("Index_Registro", System.Data.OleDb.OleDbType.[Integer], 0, "Index_Registro"), New System.Data.OleDb.OleDbParameter("Profundidade", System.Data.OleDb.OleDbType.[Integer], 0, "Profundidade"), New System.Data.OleDb.OleDbParameter("RP_N", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(3, Byte), "RP_N", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RP_Pa", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(3, Byte), "RP_Pa", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Original_Index_Amostra", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index_Amostra", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Index_Registro", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index_Registro", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DsTrabalho1
        '
        Me.DsTrabalho1.DataSetName = "dsTrabalho"
        Me.DsTrabalho1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 403)
        Me.Controls.Add(Me.WskLANNETOR)
        Me.Controls.Add(Me.MSComm1)
        Me.Controls.Add(Me.sbStatusBar)
        Me.Controls.Add(Me.tbToolBar)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "EvdaVia"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.tbToolBar.ResumeLayout(False)
        Me.tbToolBar.PerformLayout()
        Me.sbStatusBar.ResumeLayout(False)
        Me.sbStatusBar.PerformLayout()
        CType(Me.WskLANNETOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTrabalho1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

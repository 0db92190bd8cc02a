<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NPUWindow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NPUWindow))
        Me.FilePicker = New System.Windows.Forms.ListBox()
        Me.FilePickerMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FilenametxtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowInExplorer = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBar = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OneDriveTextFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EDocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoUpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DuplicateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshFileList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TimeDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeDateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WordCountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WordWrapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SansSerifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SegoeUIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonospaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsolasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LucidaConsoleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SidebarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardTheme = New System.Windows.Forms.ToolStripMenuItem()
        Me.NightTheme = New System.Windows.Forms.ToolStripMenuItem()
        Me.TertiaryTheme = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareUsedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewLicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BaseDirWatchPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoUpValidatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDialogue = New System.Windows.Forms.SaveFileDialog()
        Me.FontPicker = New System.Windows.Forms.FontDialog()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.StatBytes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatChars = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatDirectory = New System.Windows.Forms.ToolStripSplitButton()
        Me.ChangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatFontSize = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MakeFontLarger = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeFontSmaller = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatMode = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AutomaticBulletPointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OvertypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Throbber = New System.Windows.Forms.ToolStripProgressBar()
        Me.Spacer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Notification = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MoveTransparencyTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FolderPicker = New System.Windows.Forms.FolderBrowserDialog()
        Me.ShowNotificationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BaseDirWatch = New System.IO.FileSystemWatcher()
        Me.BaseDirWatchReenabler = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialogue = New System.Windows.Forms.PrintDialog()
        Me.PrintDocumentThingy = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.TextFileHolder = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me.LoadTimeWarningTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SplashKillTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OPFKillTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FilePickerMenu.SuspendLayout()
        Me.MenuBar.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        CType(Me.BaseDirWatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilePicker
        '
        Me.FilePicker.ContextMenuStrip = Me.FilePickerMenu
        Me.FilePicker.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilePicker.FormattingEnabled = True
        Me.FilePicker.IntegralHeight = False
        Me.FilePicker.ItemHeight = 21
        Me.FilePicker.Items.AddRange(New Object() {"1Loading...", "2", "2If you can read this,", "3something has probably", "4gone wrong. Tell Tordenex."})
        Me.FilePicker.Location = New System.Drawing.Point(0, 27)
        Me.FilePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.FilePicker.Name = "FilePicker"
        Me.FilePicker.Size = New System.Drawing.Size(247, 579)
        Me.FilePicker.Sorted = True
        Me.FilePicker.TabIndex = 0
        '
        'FilePickerMenu
        '
        Me.FilePickerMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.FilePickerMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilenametxtToolStripMenuItem, Me.ToolStripSeparator9, Me.ShowInExplorer, Me.DeleteToolStripMenuItem})
        Me.FilePickerMenu.Name = "FilePickerMenu"
        Me.FilePickerMenu.Size = New System.Drawing.Size(196, 88)
        '
        'FilenametxtToolStripMenuItem
        '
        Me.FilenametxtToolStripMenuItem.Enabled = False
        Me.FilenametxtToolStripMenuItem.Name = "FilenametxtToolStripMenuItem"
        Me.FilenametxtToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.FilenametxtToolStripMenuItem.Text = "filename.txt"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(192, 6)
        '
        'ShowInExplorer
        '
        Me.ShowInExplorer.Name = "ShowInExplorer"
        Me.ShowInExplorer.Size = New System.Drawing.Size(195, 26)
        Me.ShowInExplorer.Text = "Show in Explorer"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'MenuBar
        '
        Me.MenuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FormatToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem})
        Me.MenuBar.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuBar.Size = New System.Drawing.Size(1101, 28)
        Me.MenuBar.TabIndex = 1
        Me.MenuBar.Text = "benis :DDDDDD"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PageSetup, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.DeleteToolStripMenuItem2, Me.DuplicateToolStripMenuItem, Me.ToolStripSeparator1, Me.RefreshFileList, Me.ToolStripSeparator8, Me.SettingsToolStripMenuItem, Me.ExitToolStripMenuItem, Me.RestartToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(44, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PageSetup
        '
        Me.PageSetup.Name = "PageSetup"
        Me.PageSetup.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PageSetup.Size = New System.Drawing.Size(248, 26)
        Me.PageSetup.Text = "Page Setup"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OneDriveTextFilesToolStripMenuItem, Me.EDocumentsToolStripMenuItem, Me.ToolStripSeparator5, Me.GoUpToolStripMenuItem1, Me.OtherToolStripMenuItem})
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.OpenToolStripMenuItem.Text = "Set Working Directory..."
        '
        'OneDriveTextFilesToolStripMenuItem
        '
        Me.OneDriveTextFilesToolStripMenuItem.Name = "OneDriveTextFilesToolStripMenuItem"
        Me.OneDriveTextFilesToolStripMenuItem.Size = New System.Drawing.Size(356, 26)
        Me.OneDriveTextFilesToolStripMenuItem.Text = "F:\OneDrive\Documents\Other\Text files\"
        '
        'EDocumentsToolStripMenuItem
        '
        Me.EDocumentsToolStripMenuItem.Name = "EDocumentsToolStripMenuItem"
        Me.EDocumentsToolStripMenuItem.Size = New System.Drawing.Size(356, 26)
        Me.EDocumentsToolStripMenuItem.Text = "E:\Documents"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(353, 6)
        '
        'GoUpToolStripMenuItem1
        '
        Me.GoUpToolStripMenuItem1.Name = "GoUpToolStripMenuItem1"
        Me.GoUpToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.GoUpToolStripMenuItem1.Size = New System.Drawing.Size(356, 26)
        Me.GoUpToolStripMenuItem1.Text = "Go Up"
        '
        'OtherToolStripMenuItem
        '
        Me.OtherToolStripMenuItem.Name = "OtherToolStripMenuItem"
        Me.OtherToolStripMenuItem.Size = New System.Drawing.Size(356, 26)
        Me.OtherToolStripMenuItem.Text = "Other..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.SaveAsToolStripMenuItem.Text = "Save As..."
        '
        'DeleteToolStripMenuItem2
        '
        Me.DeleteToolStripMenuItem2.Name = "DeleteToolStripMenuItem2"
        Me.DeleteToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.DeleteToolStripMenuItem2.Size = New System.Drawing.Size(248, 26)
        Me.DeleteToolStripMenuItem2.Text = "Delete"
        '
        'DuplicateToolStripMenuItem
        '
        Me.DuplicateToolStripMenuItem.Name = "DuplicateToolStripMenuItem"
        Me.DuplicateToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DuplicateToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.DuplicateToolStripMenuItem.Text = "Duplicate..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(245, 6)
        '
        'RefreshFileList
        '
        Me.RefreshFileList.Name = "RefreshFileList"
        Me.RefreshFileList.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.RefreshFileList.Size = New System.Drawing.Size(248, 26)
        Me.RefreshFileList.Text = "Refresh File List"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(245, 6)
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'RestartToolStripMenuItem
        '
        Me.RestartToolStripMenuItem.Name = "RestartToolStripMenuItem"
        Me.RestartToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.RestartToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.RestartToolStripMenuItem.Text = "Restart"
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator4, Me.FindToolStripMenuItem, Me.ReplaceToolStripMenuItem, Me.GoToToolStripMenuItem, Me.ToolStripSeparator3, Me.TimeDateToolStripMenuItem})
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        Me.FormatToolStripMenuItem.Size = New System.Drawing.Size(47, 24)
        Me.FormatToolStripMenuItem.Text = "Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.RedoToolStripMenuItem.Text = "Redo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.FindToolStripMenuItem.Text = "Find..."
        '
        'ReplaceToolStripMenuItem
        '
        Me.ReplaceToolStripMenuItem.Name = "ReplaceToolStripMenuItem"
        Me.ReplaceToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.ReplaceToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.ReplaceToolStripMenuItem.Text = "Replace..."
        '
        'GoToToolStripMenuItem
        '
        Me.GoToToolStripMenuItem.Name = "GoToToolStripMenuItem"
        Me.GoToToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.GoToToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.GoToToolStripMenuItem.Text = "Go To..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(207, 6)
        '
        'TimeDateToolStripMenuItem
        '
        Me.TimeDateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimeDateToolStripMenuItem1, Me.WordCountToolStripMenuItem})
        Me.TimeDateToolStripMenuItem.Name = "TimeDateToolStripMenuItem"
        Me.TimeDateToolStripMenuItem.Size = New System.Drawing.Size(210, 26)
        Me.TimeDateToolStripMenuItem.Text = "Insert"
        '
        'TimeDateToolStripMenuItem1
        '
        Me.TimeDateToolStripMenuItem1.Name = "TimeDateToolStripMenuItem1"
        Me.TimeDateToolStripMenuItem1.Size = New System.Drawing.Size(163, 26)
        Me.TimeDateToolStripMenuItem1.Text = "Time/Date"
        '
        'WordCountToolStripMenuItem
        '
        Me.WordCountToolStripMenuItem.Name = "WordCountToolStripMenuItem"
        Me.WordCountToolStripMenuItem.Size = New System.Drawing.Size(163, 26)
        Me.WordCountToolStripMenuItem.Text = "Word Count"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WordWrapToolStripMenuItem, Me.FontToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(68, 24)
        Me.EditToolStripMenuItem.Text = "Format"
        '
        'WordWrapToolStripMenuItem
        '
        Me.WordWrapToolStripMenuItem.Checked = True
        Me.WordWrapToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WordWrapToolStripMenuItem.Name = "WordWrapToolStripMenuItem"
        Me.WordWrapToolStripMenuItem.Size = New System.Drawing.Size(160, 26)
        Me.WordWrapToolStripMenuItem.Text = "Word Wrap"
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SansSerifToolStripMenuItem, Me.MonospaceToolStripMenuItem, Me.ToolStripSeparator6, Me.CustomToolStripMenuItem})
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(160, 26)
        Me.FontToolStripMenuItem.Text = "Font"
        '
        'SansSerifToolStripMenuItem
        '
        Me.SansSerifToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArialToolStripMenuItem, Me.SegoeUIToolStripMenuItem})
        Me.SansSerifToolStripMenuItem.Name = "SansSerifToolStripMenuItem"
        Me.SansSerifToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.SansSerifToolStripMenuItem.Text = "Standard"
        '
        'ArialToolStripMenuItem
        '
        Me.ArialToolStripMenuItem.Name = "ArialToolStripMenuItem"
        Me.ArialToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.ArialToolStripMenuItem.Text = "Arial"
        '
        'SegoeUIToolStripMenuItem
        '
        Me.SegoeUIToolStripMenuItem.Name = "SegoeUIToolStripMenuItem"
        Me.SegoeUIToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.SegoeUIToolStripMenuItem.Text = "Segoe UI"
        '
        'MonospaceToolStripMenuItem
        '
        Me.MonospaceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConsolasToolStripMenuItem, Me.LucidaConsoleToolStripMenuItem})
        Me.MonospaceToolStripMenuItem.Name = "MonospaceToolStripMenuItem"
        Me.MonospaceToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.MonospaceToolStripMenuItem.Text = "Monospace"
        '
        'ConsolasToolStripMenuItem
        '
        Me.ConsolasToolStripMenuItem.Name = "ConsolasToolStripMenuItem"
        Me.ConsolasToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.ConsolasToolStripMenuItem.Text = "Consolas"
        '
        'LucidaConsoleToolStripMenuItem
        '
        Me.LucidaConsoleToolStripMenuItem.Name = "LucidaConsoleToolStripMenuItem"
        Me.LucidaConsoleToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.LucidaConsoleToolStripMenuItem.Text = "Lucida Console"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(158, 6)
        '
        'CustomToolStripMenuItem
        '
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        Me.CustomToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.CustomToolStripMenuItem.Text = "Custom..."
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SidebarToolStripMenuItem, Me.ThemeToolStripMenuItem, Me.FileInfoToolStripMenuItem, Me.ToolStripSeparator7, Me.AboutToolStripMenuItem, Me.SoftwareUsedToolStripMenuItem, Me.ViewLicenceToolStripMenuItem, Me.ToolStripSeparator2, Me.BaseDirWatchPathToolStripMenuItem, Me.GoUpValidatorToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'SidebarToolStripMenuItem
        '
        Me.SidebarToolStripMenuItem.Name = "SidebarToolStripMenuItem"
        Me.SidebarToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.SidebarToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.SidebarToolStripMenuItem.Text = "Sidebar"
        '
        'ThemeToolStripMenuItem
        '
        Me.ThemeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardTheme, Me.NightTheme, Me.TertiaryTheme})
        Me.ThemeToolStripMenuItem.Name = "ThemeToolStripMenuItem"
        Me.ThemeToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.ThemeToolStripMenuItem.Text = "Theme"
        '
        'StandardTheme
        '
        Me.StandardTheme.Name = "StandardTheme"
        Me.StandardTheme.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.StandardTheme.Size = New System.Drawing.Size(188, 26)
        Me.StandardTheme.Text = "Standard"
        '
        'NightTheme
        '
        Me.NightTheme.Name = "NightTheme"
        Me.NightTheme.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.NightTheme.Size = New System.Drawing.Size(188, 26)
        Me.NightTheme.Text = "Night Mode"
        '
        'TertiaryTheme
        '
        Me.TertiaryTheme.Name = "TertiaryTheme"
        Me.TertiaryTheme.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.TertiaryTheme.Size = New System.Drawing.Size(188, 26)
        Me.TertiaryTheme.Text = "Tertiary"
        '
        'FileInfoToolStripMenuItem
        '
        Me.FileInfoToolStripMenuItem.Name = "FileInfoToolStripMenuItem"
        Me.FileInfoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.FileInfoToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.FileInfoToolStripMenuItem.Text = "File Info"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(205, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'SoftwareUsedToolStripMenuItem
        '
        Me.SoftwareUsedToolStripMenuItem.Name = "SoftwareUsedToolStripMenuItem"
        Me.SoftwareUsedToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.SoftwareUsedToolStripMenuItem.Text = "Software Used"
        '
        'ViewLicenceToolStripMenuItem
        '
        Me.ViewLicenceToolStripMenuItem.Name = "ViewLicenceToolStripMenuItem"
        Me.ViewLicenceToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.ViewLicenceToolStripMenuItem.Text = "View Licence"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(205, 6)
        '
        'BaseDirWatchPathToolStripMenuItem
        '
        Me.BaseDirWatchPathToolStripMenuItem.Name = "BaseDirWatchPathToolStripMenuItem"
        Me.BaseDirWatchPathToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.BaseDirWatchPathToolStripMenuItem.Text = "BaseDirWatch Path"
        '
        'GoUpValidatorToolStripMenuItem
        '
        Me.GoUpValidatorToolStripMenuItem.Name = "GoUpValidatorToolStripMenuItem"
        Me.GoUpValidatorToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.GoUpValidatorToolStripMenuItem.Text = "Go Up Validator"
        '
        'SaveDialogue
        '
        Me.SaveDialogue.Filter = "Text File|*.txt|Batch File|*.bat|Other|*.*"
        '
        'StatusBar
        '
        Me.StatusBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatBytes, Me.StatChars, Me.StatDate, Me.StatStatus, Me.StatDirectory, Me.StatFontSize, Me.ToolStripStatusLabel3, Me.StatMode, Me.Throbber, Me.Spacer, Me.Notification})
        Me.StatusBar.Location = New System.Drawing.Point(0, 602)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusBar.Size = New System.Drawing.Size(1101, 29)
        Me.StatusBar.TabIndex = 5
        Me.StatusBar.Text = "StatusStrip1"
        '
        'StatBytes
        '
        Me.StatBytes.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatBytes.Name = "StatBytes"
        Me.StatBytes.Size = New System.Drawing.Size(60, 24)
        Me.StatBytes.Text = "0 Bytes"
        '
        'StatChars
        '
        Me.StatChars.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatChars.Name = "StatChars"
        Me.StatChars.Size = New System.Drawing.Size(73, 24)
        Me.StatChars.Text = "Length: 0"
        '
        'StatDate
        '
        Me.StatDate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatDate.Name = "StatDate"
        Me.StatDate.Size = New System.Drawing.Size(99, 24)
        Me.StatDate.Text = "Created: N/A"
        '
        'StatStatus
        '
        Me.StatStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatStatus.Name = "StatStatus"
        Me.StatStatus.Size = New System.Drawing.Size(109, 24)
        Me.StatStatus.Text = "No file loaded"
        '
        'StatDirectory
        '
        Me.StatDirectory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatDirectory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeToolStripMenuItem, Me.OpenToolStripMenuItem1, Me.GoUpToolStripMenuItem})
        Me.StatDirectory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StatDirectory.Name = "StatDirectory"
        Me.StatDirectory.Size = New System.Drawing.Size(89, 27)
        Me.StatDirectory.Text = "Directory"
        Me.StatDirectory.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ChangeToolStripMenuItem
        '
        Me.ChangeToolStripMenuItem.Name = "ChangeToolStripMenuItem"
        Me.ChangeToolStripMenuItem.Size = New System.Drawing.Size(143, 26)
        Me.ChangeToolStripMenuItem.Text = "Change..."
        '
        'OpenToolStripMenuItem1
        '
        Me.OpenToolStripMenuItem1.Name = "OpenToolStripMenuItem1"
        Me.OpenToolStripMenuItem1.Size = New System.Drawing.Size(143, 26)
        Me.OpenToolStripMenuItem1.Text = "Open"
        '
        'GoUpToolStripMenuItem
        '
        Me.GoUpToolStripMenuItem.Name = "GoUpToolStripMenuItem"
        Me.GoUpToolStripMenuItem.Size = New System.Drawing.Size(143, 26)
        Me.GoUpToolStripMenuItem.Text = "Go Up"
        '
        'StatFontSize
        '
        Me.StatFontSize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatFontSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MakeFontLarger, Me.MakeFontSmaller})
        Me.StatFontSize.Image = CType(resources.GetObject("StatFontSize.Image"), System.Drawing.Image)
        Me.StatFontSize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StatFontSize.Name = "StatFontSize"
        Me.StatFontSize.Size = New System.Drawing.Size(83, 27)
        Me.StatFontSize.Text = "Font Size"
        '
        'MakeFontLarger
        '
        Me.MakeFontLarger.Name = "MakeFontLarger"
        Me.MakeFontLarger.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Oemplus), System.Windows.Forms.Keys)
        Me.MakeFontLarger.ShowShortcutKeys = False
        Me.MakeFontLarger.Size = New System.Drawing.Size(172, 26)
        Me.MakeFontLarger.Text = "Larger (Ctrl +)"
        '
        'MakeFontSmaller
        '
        Me.MakeFontSmaller.Name = "MakeFontSmaller"
        Me.MakeFontSmaller.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.OemMinus), System.Windows.Forms.Keys)
        Me.MakeFontSmaller.ShowShortcutKeys = False
        Me.MakeFontSmaller.Size = New System.Drawing.Size(172, 26)
        Me.MakeFontSmaller.Text = "Smaller (Ctrl -)"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(0, 24)
        '
        'StatMode
        '
        Me.StatMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutomaticBulletPointsToolStripMenuItem, Me.OvertypeToolStripMenuItem, Me.StandardToolStripMenuItem})
        Me.StatMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StatMode.Name = "StatMode"
        Me.StatMode.Size = New System.Drawing.Size(62, 27)
        Me.StatMode.Text = "Mode"
        '
        'AutomaticBulletPointsToolStripMenuItem
        '
        Me.AutomaticBulletPointsToolStripMenuItem.Name = "AutomaticBulletPointsToolStripMenuItem"
        Me.AutomaticBulletPointsToolStripMenuItem.Size = New System.Drawing.Size(238, 26)
        Me.AutomaticBulletPointsToolStripMenuItem.Text = "Automatic Bullet Points"
        '
        'OvertypeToolStripMenuItem
        '
        Me.OvertypeToolStripMenuItem.Name = "OvertypeToolStripMenuItem"
        Me.OvertypeToolStripMenuItem.Size = New System.Drawing.Size(238, 26)
        Me.OvertypeToolStripMenuItem.Text = "Overtype"
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.Size = New System.Drawing.Size(238, 26)
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'Throbber
        '
        Me.Throbber.MarqueeAnimationSpeed = 25
        Me.Throbber.Maximum = 1000
        Me.Throbber.Name = "Throbber"
        Me.Throbber.Size = New System.Drawing.Size(200, 23)
        Me.Throbber.Step = 1
        Me.Throbber.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.Throbber.Visible = False
        '
        'Spacer
        '
        Me.Spacer.Name = "Spacer"
        Me.Spacer.Size = New System.Drawing.Size(506, 24)
        Me.Spacer.Spring = True
        '
        'Notification
        '
        Me.Notification.BackColor = System.Drawing.Color.Green
        Me.Notification.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notification.ForeColor = System.Drawing.Color.White
        Me.Notification.Name = "Notification"
        Me.Notification.Size = New System.Drawing.Size(124, 24)
        Me.Notification.Text = "Notification! 0u0"
        Me.Notification.Visible = False
        '
        'MoveTransparencyTimer
        '
        Me.MoveTransparencyTimer.Interval = 250
        '
        'ShowNotificationTimer
        '
        Me.ShowNotificationTimer.Interval = 1
        '
        'BaseDirWatch
        '
        Me.BaseDirWatch.EnableRaisingEvents = True
        Me.BaseDirWatch.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.DirectoryName), System.IO.NotifyFilters)
        Me.BaseDirWatch.SynchronizingObject = Me
        '
        'BaseDirWatchReenabler
        '
        Me.BaseDirWatchReenabler.Interval = 1000
        '
        'PrintDialogue
        '
        Me.PrintDialogue.Document = Me.PrintDocumentThingy
        Me.PrintDialogue.UseEXDialog = True
        '
        'PrintDocumentThingy
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocumentThingy
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocumentThingy
        '
        'TextFileHolder
        '
        Me.TextFileHolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextFileHolder.Location = New System.Drawing.Point(244, 0)
        Me.TextFileHolder.Name = "TextFileHolder"
        Me.TextFileHolder.Size = New System.Drawing.Size(857, 606)
        Me.TextFileHolder.TabIndex = 6
        Me.TextFileHolder.Text = ""
        '
        'LoadTimeWarningTimer
        '
        Me.LoadTimeWarningTimer.Interval = 10000
        '
        'SplashKillTimer
        '
        Me.SplashKillTimer.Interval = 500
        '
        'OPFKillTimer
        '
        Me.OPFKillTimer.Interval = 500
        '
        'NPUWindow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1101, 631)
        Me.Controls.Add(Me.TextFileHolder)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.FilePicker)
        Me.Controls.Add(Me.MenuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuBar
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "NPUWindow"
        Me.Text = "Notepad Ultra"
        Me.FilePickerMenu.ResumeLayout(False)
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        CType(Me.BaseDirWatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FilePicker As System.Windows.Forms.ListBox
    Friend WithEvents MenuBar As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordWrapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SidebarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimeDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDialogue As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OneDriveTextFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OtherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontPicker As System.Windows.Forms.FontDialog
    Friend WithEvents ThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeDateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordCountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents StatChars As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MoveTransparencyTimer As System.Windows.Forms.Timer
    Friend WithEvents StatDirectory As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents RestartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDocumentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderPicker As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SansSerifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonospaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsolasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LucidaConsoleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CustomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SegoeUIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoUpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FileInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SoftwareUsedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshFileList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Spacer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Notification As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ShowNotificationTimer As System.Windows.Forms.Timer
    Friend WithEvents FilePickerMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowInExplorer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatMode As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AutomaticBulletPointsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OvertypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatFontSize As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MakeFontLarger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeFontSmaller As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatBytes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatDate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StandardTheme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NightTheme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TertiaryTheme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaseDirWatch As System.IO.FileSystemWatcher
    Friend WithEvents BaseDirWatchPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaseDirWatchReenabler As System.Windows.Forms.Timer
    Friend WithEvents DuplicateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GoUpValidatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialogue As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocumentThingy As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents TextFileHolder As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents PageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadTimeWarningTimer As System.Windows.Forms.Timer
    Friend WithEvents Throbber As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ViewLicenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplashKillTimer As System.Windows.Forms.Timer
    Friend WithEvents OPFKillTimer As System.Windows.Forms.Timer
    Friend WithEvents FilenametxtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator

End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentFileDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadOriginalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteOriginalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FileEncryptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpleEncryptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpleDecryptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.PasswordEncryptDecryptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewKeyDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeselectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearUndoMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlphabeticallyNumericallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertItemsToListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToUppercaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToLowercaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReverseTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GotoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartOfDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EndOfDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CursorLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentDateTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WordWrapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowItemMarginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplicationDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZoomFactorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BottomBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllowDragDropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetectURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TemplatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetAllConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveCurrentConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreatorHomepageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WordWrapStatusIndicator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AlwaysOnTopStatusIndicator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LineStatusCaption = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RTBLine = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColumnStatusCaption = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RTBColumn = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LengthStatusCaption = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LengthStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLinkSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeselectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearUndoMemoryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearClipboardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.SortToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlphabeticallyNumericallyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GotoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartOfDocumentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EndOfDocumentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CursorLocationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertItemsToListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToUppercaseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToLowercaseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReverseTextToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentDateTimeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomFactorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatisticsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.fontsize = New System.Windows.Forms.Label()
        Me.filepath = New System.Windows.Forms.Label()
        Me.fonttype = New System.Windows.Forms.Label()
        Me.QuickSearchPanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.QuickFindExitButton = New System.Windows.Forms.Button()
        Me.QuickSearchTextArea = New System.Windows.Forms.TextBox()
        Me.QuickSearchUpRB = New System.Windows.Forms.RadioButton()
        Me.QuickSearchDownRB = New System.Windows.Forms.RadioButton()
        Me.QuickSearchButton = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuBorderPanel = New System.Windows.Forms.Panel()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.QuickSearchPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.FormatToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(669, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem1, Me.OpenToolStripMenuItem, Me.CurrentFileDirectoryToolStripMenuItem, Me.ReloadOriginalToolStripMenuItem, Me.DeleteOriginalToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator1, Me.FileEncryptionToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem1
        '
        Me.NewToolStripMenuItem1.Image = CType(resources.GetObject("NewToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem1.Name = "NewToolStripMenuItem1"
        Me.NewToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.NewToolStripMenuItem1.Text = "New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'CurrentFileDirectoryToolStripMenuItem
        '
        Me.CurrentFileDirectoryToolStripMenuItem.Name = "CurrentFileDirectoryToolStripMenuItem"
        Me.CurrentFileDirectoryToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.CurrentFileDirectoryToolStripMenuItem.Text = "Current File Directory"
        '
        'ReloadOriginalToolStripMenuItem
        '
        Me.ReloadOriginalToolStripMenuItem.Image = CType(resources.GetObject("ReloadOriginalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReloadOriginalToolStripMenuItem.Name = "ReloadOriginalToolStripMenuItem"
        Me.ReloadOriginalToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReloadOriginalToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ReloadOriginalToolStripMenuItem.Text = "Reload Original"
        '
        'DeleteOriginalToolStripMenuItem
        '
        Me.DeleteOriginalToolStripMenuItem.Image = CType(resources.GetObject("DeleteOriginalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteOriginalToolStripMenuItem.Name = "DeleteOriginalToolStripMenuItem"
        Me.DeleteOriginalToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DeleteOriginalToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.DeleteOriginalToolStripMenuItem.Text = "Delete Original"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = CType(resources.GetObject("SaveAsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        'FileEncryptionToolStripMenuItem
        '
        Me.FileEncryptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimpleEncryptToolStripMenuItem, Me.SimpleDecryptToolStripMenuItem, Me.ToolStripSeparator7, Me.PasswordEncryptDecryptToolStripMenuItem, Me.ViewKeyDirectoryToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.FileEncryptionToolStripMenuItem.Image = CType(resources.GetObject("FileEncryptionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileEncryptionToolStripMenuItem.Name = "FileEncryptionToolStripMenuItem"
        Me.FileEncryptionToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.FileEncryptionToolStripMenuItem.Text = "File Encryption..."
        '
        'SimpleEncryptToolStripMenuItem
        '
        Me.SimpleEncryptToolStripMenuItem.Image = CType(resources.GetObject("SimpleEncryptToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SimpleEncryptToolStripMenuItem.Name = "SimpleEncryptToolStripMenuItem"
        Me.SimpleEncryptToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SimpleEncryptToolStripMenuItem.Text = "Simple Encrypt"
        '
        'SimpleDecryptToolStripMenuItem
        '
        Me.SimpleDecryptToolStripMenuItem.Image = CType(resources.GetObject("SimpleDecryptToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SimpleDecryptToolStripMenuItem.Name = "SimpleDecryptToolStripMenuItem"
        Me.SimpleDecryptToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SimpleDecryptToolStripMenuItem.Text = "Simple Decrypt"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(210, 6)
        '
        'PasswordEncryptDecryptToolStripMenuItem
        '
        Me.PasswordEncryptDecryptToolStripMenuItem.Image = CType(resources.GetObject("PasswordEncryptDecryptToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasswordEncryptDecryptToolStripMenuItem.Name = "PasswordEncryptDecryptToolStripMenuItem"
        Me.PasswordEncryptDecryptToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.PasswordEncryptDecryptToolStripMenuItem.Text = "Password Encrypt/Decrypt"
        '
        'ViewKeyDirectoryToolStripMenuItem
        '
        Me.ViewKeyDirectoryToolStripMenuItem.Image = CType(resources.GetObject("ViewKeyDirectoryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ViewKeyDirectoryToolStripMenuItem.Name = "ViewKeyDirectoryToolStripMenuItem"
        Me.ViewKeyDirectoryToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ViewKeyDirectoryToolStripMenuItem.Text = "View Key Directory"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ExitToolStripMenuItem.Text = "Exit                            ESC"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator3, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.SelectAllToolStripMenuItem, Me.DeselectAllToolStripMenuItem, Me.FindToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ToolStripSeparator2, Me.SortToolStripMenuItem, Me.SelectionToolStripMenuItem, Me.GotoToolStripMenuItem, Me.CurrentDateTimeToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.RedoToolStripMenuItem.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(189, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'DeselectAllToolStripMenuItem
        '
        Me.DeselectAllToolStripMenuItem.Name = "DeselectAllToolStripMenuItem"
        Me.DeselectAllToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.DeselectAllToolStripMenuItem.Text = "Deselect All"
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Image = CType(resources.GetObject("FindToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.FindToolStripMenuItem.Text = "Find..."
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearUndoMemoryToolStripMenuItem, Me.ClearClipboardToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'ClearUndoMemoryToolStripMenuItem
        '
        Me.ClearUndoMemoryToolStripMenuItem.Name = "ClearUndoMemoryToolStripMenuItem"
        Me.ClearUndoMemoryToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ClearUndoMemoryToolStripMenuItem.Text = "Clear Undo Memory"
        '
        'ClearClipboardToolStripMenuItem
        '
        Me.ClearClipboardToolStripMenuItem.Name = "ClearClipboardToolStripMenuItem"
        Me.ClearClipboardToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ClearClipboardToolStripMenuItem.Text = "Clear Clipboard"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(189, 6)
        '
        'SortToolStripMenuItem
        '
        Me.SortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToListToolStripMenuItem, Me.AlphabeticallyNumericallyToolStripMenuItem})
        Me.SortToolStripMenuItem.Name = "SortToolStripMenuItem"
        Me.SortToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SortToolStripMenuItem.Text = "Sort All"
        '
        'ToListToolStripMenuItem
        '
        Me.ToListToolStripMenuItem.Name = "ToListToolStripMenuItem"
        Me.ToListToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ToListToolStripMenuItem.Text = "Convert Items To List"
        '
        'AlphabeticallyNumericallyToolStripMenuItem
        '
        Me.AlphabeticallyNumericallyToolStripMenuItem.Name = "AlphabeticallyNumericallyToolStripMenuItem"
        Me.AlphabeticallyNumericallyToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.AlphabeticallyNumericallyToolStripMenuItem.Text = "Alphabetically/Numerically"
        '
        'SelectionToolStripMenuItem
        '
        Me.SelectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConvertItemsToListToolStripMenuItem, Me.ToolStripSeparator12, Me.ToUppercaseToolStripMenuItem, Me.ToLowercaseToolStripMenuItem, Me.ReverseTextToolStripMenuItem})
        Me.SelectionToolStripMenuItem.Name = "SelectionToolStripMenuItem"
        Me.SelectionToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SelectionToolStripMenuItem.Text = "Selection"
        '
        'ConvertItemsToListToolStripMenuItem
        '
        Me.ConvertItemsToListToolStripMenuItem.Name = "ConvertItemsToListToolStripMenuItem"
        Me.ConvertItemsToListToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ConvertItemsToListToolStripMenuItem.Text = "Convert Items To List"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(183, 6)
        '
        'ToUppercaseToolStripMenuItem
        '
        Me.ToUppercaseToolStripMenuItem.Name = "ToUppercaseToolStripMenuItem"
        Me.ToUppercaseToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ToUppercaseToolStripMenuItem.Text = "To Uppercase"
        '
        'ToLowercaseToolStripMenuItem
        '
        Me.ToLowercaseToolStripMenuItem.Name = "ToLowercaseToolStripMenuItem"
        Me.ToLowercaseToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ToLowercaseToolStripMenuItem.Text = "To Lowercase"
        '
        'ReverseTextToolStripMenuItem
        '
        Me.ReverseTextToolStripMenuItem.Name = "ReverseTextToolStripMenuItem"
        Me.ReverseTextToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ReverseTextToolStripMenuItem.Text = "Reverse Text"
        '
        'GotoToolStripMenuItem
        '
        Me.GotoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartOfDocumentToolStripMenuItem, Me.EndOfDocumentToolStripMenuItem, Me.CursorLocationToolStripMenuItem})
        Me.GotoToolStripMenuItem.Name = "GotoToolStripMenuItem"
        Me.GotoToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.GotoToolStripMenuItem.Text = "Goto"
        '
        'StartOfDocumentToolStripMenuItem
        '
        Me.StartOfDocumentToolStripMenuItem.Name = "StartOfDocumentToolStripMenuItem"
        Me.StartOfDocumentToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.StartOfDocumentToolStripMenuItem.Text = "Start Of Document"
        '
        'EndOfDocumentToolStripMenuItem
        '
        Me.EndOfDocumentToolStripMenuItem.Name = "EndOfDocumentToolStripMenuItem"
        Me.EndOfDocumentToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.EndOfDocumentToolStripMenuItem.Text = "End Of Document"
        '
        'CursorLocationToolStripMenuItem
        '
        Me.CursorLocationToolStripMenuItem.Name = "CursorLocationToolStripMenuItem"
        Me.CursorLocationToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.CursorLocationToolStripMenuItem.Text = "Cursor Location"
        '
        'CurrentDateTimeToolStripMenuItem
        '
        Me.CurrentDateTimeToolStripMenuItem.Name = "CurrentDateTimeToolStripMenuItem"
        Me.CurrentDateTimeToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.CurrentDateTimeToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CurrentDateTimeToolStripMenuItem.Text = "Current Date/Time"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysOnTopToolStripMenuItem, Me.WordWrapToolStripMenuItem, Me.ContextMenuToolStripMenuItem, Me.ApplicationDirectoryToolStripMenuItem, Me.ToolStripSeparator5, Me.ZoomFactorToolStripMenuItem, Me.StatisticsToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'AlwaysOnTopToolStripMenuItem
        '
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.AlwaysOnTopToolStripMenuItem.Text = "Always On Top"
        '
        'WordWrapToolStripMenuItem
        '
        Me.WordWrapToolStripMenuItem.Name = "WordWrapToolStripMenuItem"
        Me.WordWrapToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.WordWrapToolStripMenuItem.Text = "Word Wrap"
        '
        'ContextMenuToolStripMenuItem
        '
        Me.ContextMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowItemMarginToolStripMenuItem})
        Me.ContextMenuToolStripMenuItem.Name = "ContextMenuToolStripMenuItem"
        Me.ContextMenuToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ContextMenuToolStripMenuItem.Text = "Context Menu"
        '
        'ShowItemMarginToolStripMenuItem
        '
        Me.ShowItemMarginToolStripMenuItem.Checked = True
        Me.ShowItemMarginToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowItemMarginToolStripMenuItem.Name = "ShowItemMarginToolStripMenuItem"
        Me.ShowItemMarginToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ShowItemMarginToolStripMenuItem.Text = "Show Item Margin"
        '
        'ApplicationDirectoryToolStripMenuItem
        '
        Me.ApplicationDirectoryToolStripMenuItem.Name = "ApplicationDirectoryToolStripMenuItem"
        Me.ApplicationDirectoryToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ApplicationDirectoryToolStripMenuItem.Text = "Application Directory"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(183, 6)
        '
        'ZoomFactorToolStripMenuItem
        '
        Me.ZoomFactorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultSettingsToolStripMenuItem, Me.ZoomHelpToolStripMenuItem})
        Me.ZoomFactorToolStripMenuItem.Name = "ZoomFactorToolStripMenuItem"
        Me.ZoomFactorToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ZoomFactorToolStripMenuItem.Text = "Zoom Factor"
        '
        'DefaultSettingsToolStripMenuItem
        '
        Me.DefaultSettingsToolStripMenuItem.Name = "DefaultSettingsToolStripMenuItem"
        Me.DefaultSettingsToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DefaultSettingsToolStripMenuItem.Text = "Default Settings"
        '
        'ZoomHelpToolStripMenuItem
        '
        Me.ZoomHelpToolStripMenuItem.Name = "ZoomHelpToolStripMenuItem"
        Me.ZoomHelpToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ZoomHelpToolStripMenuItem.Text = "Zoom Help"
        '
        'StatisticsToolStripMenuItem
        '
        Me.StatisticsToolStripMenuItem.Image = CType(resources.GetObject("StatisticsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StatisticsToolStripMenuItem.Name = "StatisticsToolStripMenuItem"
        Me.StatisticsToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.StatisticsToolStripMenuItem.Text = "Statistics"
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FontToolStripMenuItem, Me.ColorOptionsToolStripMenuItem, Me.AllowDragDropToolStripMenuItem, Me.DetectURLToolStripMenuItem, Me.AutoSelectionToolStripMenuItem, Me.TabConfigurationToolStripMenuItem, Me.ToolStripSeparator6, Me.TemplatesToolStripMenuItem, Me.ToolStripSeparator4, Me.ViewConfigToolStripMenuItem, Me.LoadConfigToolStripMenuItem, Me.ResetAllConfigToolStripMenuItem, Me.SaveCurrentConfigToolStripMenuItem})
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        Me.FormatToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.FormatToolStripMenuItem.Text = "Format"
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.FontToolStripMenuItem.Text = "Font"
        '
        'ColorOptionsToolStripMenuItem
        '
        Me.ColorOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextToolStripMenuItem, Me.BackgroundToolStripMenuItem, Me.TopBarToolStripMenuItem, Me.BottomBarToolStripMenuItem})
        Me.ColorOptionsToolStripMenuItem.Name = "ColorOptionsToolStripMenuItem"
        Me.ColorOptionsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ColorOptionsToolStripMenuItem.Text = "Color Options"
        '
        'TextToolStripMenuItem
        '
        Me.TextToolStripMenuItem.Name = "TextToolStripMenuItem"
        Me.TextToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.TextToolStripMenuItem.Text = "Text"
        '
        'BackgroundToolStripMenuItem
        '
        Me.BackgroundToolStripMenuItem.Name = "BackgroundToolStripMenuItem"
        Me.BackgroundToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.BackgroundToolStripMenuItem.Text = "Background"
        '
        'TopBarToolStripMenuItem
        '
        Me.TopBarToolStripMenuItem.Name = "TopBarToolStripMenuItem"
        Me.TopBarToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.TopBarToolStripMenuItem.Text = "Top Bar"
        '
        'BottomBarToolStripMenuItem
        '
        Me.BottomBarToolStripMenuItem.Name = "BottomBarToolStripMenuItem"
        Me.BottomBarToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.BottomBarToolStripMenuItem.Text = "Bottom Bar"
        '
        'AllowDragDropToolStripMenuItem
        '
        Me.AllowDragDropToolStripMenuItem.Checked = True
        Me.AllowDragDropToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AllowDragDropToolStripMenuItem.Name = "AllowDragDropToolStripMenuItem"
        Me.AllowDragDropToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.AllowDragDropToolStripMenuItem.Text = "Allow Drag Drop"
        '
        'DetectURLToolStripMenuItem
        '
        Me.DetectURLToolStripMenuItem.Checked = True
        Me.DetectURLToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DetectURLToolStripMenuItem.Name = "DetectURLToolStripMenuItem"
        Me.DetectURLToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.DetectURLToolStripMenuItem.Text = "Detect URL"
        '
        'AutoSelectionToolStripMenuItem
        '
        Me.AutoSelectionToolStripMenuItem.Name = "AutoSelectionToolStripMenuItem"
        Me.AutoSelectionToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.AutoSelectionToolStripMenuItem.Text = "Auto Selection"
        '
        'TabConfigurationToolStripMenuItem
        '
        Me.TabConfigurationToolStripMenuItem.Image = CType(resources.GetObject("TabConfigurationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TabConfigurationToolStripMenuItem.Name = "TabConfigurationToolStripMenuItem"
        Me.TabConfigurationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TabConfigurationToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.TabConfigurationToolStripMenuItem.Text = "Tab Configuration"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(209, 6)
        '
        'TemplatesToolStripMenuItem
        '
        Me.TemplatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HTMLToolStripMenuItem, Me.CSSToolStripMenuItem})
        Me.TemplatesToolStripMenuItem.Name = "TemplatesToolStripMenuItem"
        Me.TemplatesToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.TemplatesToolStripMenuItem.Text = "Templates"
        '
        'HTMLToolStripMenuItem
        '
        Me.HTMLToolStripMenuItem.Name = "HTMLToolStripMenuItem"
        Me.HTMLToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.HTMLToolStripMenuItem.Text = "HTML"
        '
        'CSSToolStripMenuItem
        '
        Me.CSSToolStripMenuItem.Name = "CSSToolStripMenuItem"
        Me.CSSToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.CSSToolStripMenuItem.Text = "CSS"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(209, 6)
        '
        'ViewConfigToolStripMenuItem
        '
        Me.ViewConfigToolStripMenuItem.Image = CType(resources.GetObject("ViewConfigToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ViewConfigToolStripMenuItem.Name = "ViewConfigToolStripMenuItem"
        Me.ViewConfigToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ViewConfigToolStripMenuItem.Text = "View Config"
        '
        'LoadConfigToolStripMenuItem
        '
        Me.LoadConfigToolStripMenuItem.Image = CType(resources.GetObject("LoadConfigToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LoadConfigToolStripMenuItem.Name = "LoadConfigToolStripMenuItem"
        Me.LoadConfigToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.LoadConfigToolStripMenuItem.Text = "Load Config"
        '
        'ResetAllConfigToolStripMenuItem
        '
        Me.ResetAllConfigToolStripMenuItem.Image = CType(resources.GetObject("ResetAllConfigToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResetAllConfigToolStripMenuItem.Name = "ResetAllConfigToolStripMenuItem"
        Me.ResetAllConfigToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ResetAllConfigToolStripMenuItem.Text = "Reset All Config"
        '
        'SaveCurrentConfigToolStripMenuItem
        '
        Me.SaveCurrentConfigToolStripMenuItem.Image = CType(resources.GetObject("SaveCurrentConfigToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveCurrentConfigToolStripMenuItem.Name = "SaveCurrentConfigToolStripMenuItem"
        Me.SaveCurrentConfigToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SaveCurrentConfigToolStripMenuItem.Text = "Save Current Config"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitWebsiteToolStripMenuItem, Me.CreatorHomepageToolStripMenuItem, Me.DonateToolStripMenuItem1, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'VisitWebsiteToolStripMenuItem
        '
        Me.VisitWebsiteToolStripMenuItem.Image = CType(resources.GetObject("VisitWebsiteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisitWebsiteToolStripMenuItem.Name = "VisitWebsiteToolStripMenuItem"
        Me.VisitWebsiteToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.VisitWebsiteToolStripMenuItem.Text = "Visit MelsaVia"
        '
        'CreatorHomepageToolStripMenuItem
        '
        Me.CreatorHomepageToolStripMenuItem.Image = CType(resources.GetObject("CreatorHomepageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreatorHomepageToolStripMenuItem.Name = "CreatorHomepageToolStripMenuItem"
        Me.CreatorHomepageToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.CreatorHomepageToolStripMenuItem.Text = "Homepage"
        '
        'DonateToolStripMenuItem1
        '
        Me.DonateToolStripMenuItem1.Image = CType(resources.GetObject("DonateToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DonateToolStripMenuItem1.Name = "DonateToolStripMenuItem1"
        Me.DonateToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.DonateToolStripMenuItem1.Text = "Donate"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(176, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.WordWrapStatusIndicator, Me.ToolStripStatusLabel6, Me.AlwaysOnTopStatusIndicator, Me.LineStatusCaption, Me.RTBLine, Me.ColumnStatusCaption, Me.RTBColumn, Me.LengthStatusCaption, Me.LengthStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 399)
        Me.StatusStrip1.MinimumSize = New System.Drawing.Size(645, 22)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(669, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel3.Text = "Word Wrap:"
        '
        'WordWrapStatusIndicator
        '
        Me.WordWrapStatusIndicator.Name = "WordWrapStatusIndicator"
        Me.WordWrapStatusIndicator.Size = New System.Drawing.Size(23, 17)
        Me.WordWrapStatusIndicator.Text = "On"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(90, 17)
        Me.ToolStripStatusLabel6.Text = "Always On Top:"
        '
        'AlwaysOnTopStatusIndicator
        '
        Me.AlwaysOnTopStatusIndicator.Name = "AlwaysOnTopStatusIndicator"
        Me.AlwaysOnTopStatusIndicator.Size = New System.Drawing.Size(24, 17)
        Me.AlwaysOnTopStatusIndicator.Text = "Off"
        '
        'LineStatusCaption
        '
        Me.LineStatusCaption.Name = "LineStatusCaption"
        Me.LineStatusCaption.Size = New System.Drawing.Size(264, 17)
        Me.LineStatusCaption.Spring = True
        Me.LineStatusCaption.Text = "Line:"
        Me.LineStatusCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RTBLine
        '
        Me.RTBLine.Name = "RTBLine"
        Me.RTBLine.Size = New System.Drawing.Size(10, 17)
        Me.RTBLine.Text = " "
        '
        'ColumnStatusCaption
        '
        Me.ColumnStatusCaption.Name = "ColumnStatusCaption"
        Me.ColumnStatusCaption.Size = New System.Drawing.Size(53, 17)
        Me.ColumnStatusCaption.Text = "Column:"
        '
        'RTBColumn
        '
        Me.RTBColumn.Name = "RTBColumn"
        Me.RTBColumn.Size = New System.Drawing.Size(10, 17)
        Me.RTBColumn.Text = " "
        '
        'LengthStatusCaption
        '
        Me.LengthStatusCaption.Name = "LengthStatusCaption"
        Me.LengthStatusCaption.Size = New System.Drawing.Size(47, 17)
        Me.LengthStatusCaption.Text = "Length:"
        '
        'LengthStatusLabel
        '
        Me.LengthStatusLabel.Name = "LengthStatusLabel"
        Me.LengthStatusLabel.Size = New System.Drawing.Size(10, 17)
        Me.LengthStatusLabel.Text = " "
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 25)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(669, 373)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenLinkToolStripMenuItem, Me.OpenLinkSeparator, Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.ToolStripSeparator10, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.SelectAllToolStripMenuItem1, Me.DeselectAllToolStripMenuItem1, Me.FindToolStripMenuItem1, Me.OptionsToolStripMenuItem1, Me.ToolStripSeparator9, Me.SortToolStripMenuItem1, Me.GotoToolStripMenuItem1, Me.SelectionToolStripMenuItem1, Me.CurrentDateTimeToolStripMenuItem1, Me.ZoomFactorToolStripMenuItem1, Me.StatisticsToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(174, 396)
        '
        'OpenLinkToolStripMenuItem
        '
        Me.OpenLinkToolStripMenuItem.Name = "OpenLinkToolStripMenuItem"
        Me.OpenLinkToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.OpenLinkToolStripMenuItem.Text = "Open Link"
        '
        'OpenLinkSeparator
        '
        Me.OpenLinkSeparator.Name = "OpenLinkSeparator"
        Me.OpenLinkSeparator.Size = New System.Drawing.Size(170, 6)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Image = CType(resources.GetObject("UndoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Image = CType(resources.GetObject("RedoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(170, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Image = CType(resources.GetObject("CutToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Image = CType(resources.GetObject("CopyToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Image = CType(resources.GetObject("PasteToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'DeselectAllToolStripMenuItem1
        '
        Me.DeselectAllToolStripMenuItem1.Name = "DeselectAllToolStripMenuItem1"
        Me.DeselectAllToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.DeselectAllToolStripMenuItem1.Text = "Deselect All"
        '
        'FindToolStripMenuItem1
        '
        Me.FindToolStripMenuItem1.Image = CType(resources.GetObject("FindToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.FindToolStripMenuItem1.Name = "FindToolStripMenuItem1"
        Me.FindToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.FindToolStripMenuItem1.Text = "Find..."
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearUndoMemoryToolStripMenuItem1, Me.ClearClipboardToolStripMenuItem1})
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.OptionsToolStripMenuItem1.Text = "Options"
        '
        'ClearUndoMemoryToolStripMenuItem1
        '
        Me.ClearUndoMemoryToolStripMenuItem1.Name = "ClearUndoMemoryToolStripMenuItem1"
        Me.ClearUndoMemoryToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.ClearUndoMemoryToolStripMenuItem1.Text = "Clear Undo Memory"
        '
        'ClearClipboardToolStripMenuItem1
        '
        Me.ClearClipboardToolStripMenuItem1.Name = "ClearClipboardToolStripMenuItem1"
        Me.ClearClipboardToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.ClearClipboardToolStripMenuItem1.Text = "Clear Clipboard"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(170, 6)
        '
        'SortToolStripMenuItem1
        '
        Me.SortToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToListToolStripMenuItem1, Me.AlphabeticallyNumericallyToolStripMenuItem1})
        Me.SortToolStripMenuItem1.Name = "SortToolStripMenuItem1"
        Me.SortToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.SortToolStripMenuItem1.Text = "Sort All"
        '
        'ToListToolStripMenuItem1
        '
        Me.ToListToolStripMenuItem1.Name = "ToListToolStripMenuItem1"
        Me.ToListToolStripMenuItem1.Size = New System.Drawing.Size(218, 22)
        Me.ToListToolStripMenuItem1.Text = "Convert Items To List"
        '
        'AlphabeticallyNumericallyToolStripMenuItem1
        '
        Me.AlphabeticallyNumericallyToolStripMenuItem1.Name = "AlphabeticallyNumericallyToolStripMenuItem1"
        Me.AlphabeticallyNumericallyToolStripMenuItem1.Size = New System.Drawing.Size(218, 22)
        Me.AlphabeticallyNumericallyToolStripMenuItem1.Text = "Alphabetically/Numerically"
        '
        'GotoToolStripMenuItem1
        '
        Me.GotoToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartOfDocumentToolStripMenuItem1, Me.EndOfDocumentToolStripMenuItem1, Me.CursorLocationToolStripMenuItem1})
        Me.GotoToolStripMenuItem1.Name = "GotoToolStripMenuItem1"
        Me.GotoToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.GotoToolStripMenuItem1.Text = "Goto"
        '
        'StartOfDocumentToolStripMenuItem1
        '
        Me.StartOfDocumentToolStripMenuItem1.Name = "StartOfDocumentToolStripMenuItem1"
        Me.StartOfDocumentToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.StartOfDocumentToolStripMenuItem1.Text = "Start Of Document"
        '
        'EndOfDocumentToolStripMenuItem1
        '
        Me.EndOfDocumentToolStripMenuItem1.Name = "EndOfDocumentToolStripMenuItem1"
        Me.EndOfDocumentToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.EndOfDocumentToolStripMenuItem1.Text = "End Of Document"
        '
        'CursorLocationToolStripMenuItem1
        '
        Me.CursorLocationToolStripMenuItem1.Name = "CursorLocationToolStripMenuItem1"
        Me.CursorLocationToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.CursorLocationToolStripMenuItem1.Text = "Cursor Location"
        '
        'SelectionToolStripMenuItem1
        '
        Me.SelectionToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConvertItemsToListToolStripMenuItem1, Me.ToolStripSeparator13, Me.ToUppercaseToolStripMenuItem1, Me.ToLowercaseToolStripMenuItem1, Me.ReverseTextToolStripMenuItem1})
        Me.SelectionToolStripMenuItem1.Name = "SelectionToolStripMenuItem1"
        Me.SelectionToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.SelectionToolStripMenuItem1.Text = "Selection"
        '
        'ConvertItemsToListToolStripMenuItem1
        '
        Me.ConvertItemsToListToolStripMenuItem1.Name = "ConvertItemsToListToolStripMenuItem1"
        Me.ConvertItemsToListToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.ConvertItemsToListToolStripMenuItem1.Text = "Convert Items To List"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(183, 6)
        '
        'ToUppercaseToolStripMenuItem1
        '
        Me.ToUppercaseToolStripMenuItem1.Name = "ToUppercaseToolStripMenuItem1"
        Me.ToUppercaseToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.ToUppercaseToolStripMenuItem1.Text = "To Uppercase"
        '
        'ToLowercaseToolStripMenuItem1
        '
        Me.ToLowercaseToolStripMenuItem1.Name = "ToLowercaseToolStripMenuItem1"
        Me.ToLowercaseToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.ToLowercaseToolStripMenuItem1.Text = "To Lowercase"
        '
        'ReverseTextToolStripMenuItem1
        '
        Me.ReverseTextToolStripMenuItem1.Name = "ReverseTextToolStripMenuItem1"
        Me.ReverseTextToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.ReverseTextToolStripMenuItem1.Text = "Reverse Text"
        '
        'CurrentDateTimeToolStripMenuItem1
        '
        Me.CurrentDateTimeToolStripMenuItem1.Name = "CurrentDateTimeToolStripMenuItem1"
        Me.CurrentDateTimeToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.CurrentDateTimeToolStripMenuItem1.Text = "Current Date/Time"
        '
        'ZoomFactorToolStripMenuItem1
        '
        Me.ZoomFactorToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomDefaultToolStripMenuItem, Me.HelpToolStripMenuItem2})
        Me.ZoomFactorToolStripMenuItem1.Name = "ZoomFactorToolStripMenuItem1"
        Me.ZoomFactorToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.ZoomFactorToolStripMenuItem1.Text = "Zoom Factor"
        '
        'ZoomDefaultToolStripMenuItem
        '
        Me.ZoomDefaultToolStripMenuItem.Name = "ZoomDefaultToolStripMenuItem"
        Me.ZoomDefaultToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ZoomDefaultToolStripMenuItem.Text = "Default Settings"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(157, 22)
        Me.HelpToolStripMenuItem2.Text = "Zoom Help"
        '
        'StatisticsToolStripMenuItem1
        '
        Me.StatisticsToolStripMenuItem1.Image = CType(resources.GetObject("StatisticsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.StatisticsToolStripMenuItem1.Name = "StatisticsToolStripMenuItem1"
        Me.StatisticsToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.StatisticsToolStripMenuItem1.Text = "Statistics"
        '
        'fontsize
        '
        Me.fontsize.AutoSize = True
        Me.fontsize.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.fontsize.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.fontsize.Location = New System.Drawing.Point(516, 6)
        Me.fontsize.Name = "fontsize"
        Me.fontsize.Size = New System.Drawing.Size(43, 13)
        Me.fontsize.TabIndex = 3
        Me.fontsize.Text = "fontsize"
        '
        'filepath
        '
        Me.filepath.AutoSize = True
        Me.filepath.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.filepath.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.filepath.Location = New System.Drawing.Point(616, 6)
        Me.filepath.Name = "filepath"
        Me.filepath.Size = New System.Drawing.Size(41, 13)
        Me.filepath.TabIndex = 4
        Me.filepath.Text = "filepath"
        '
        'fonttype
        '
        Me.fonttype.AutoSize = True
        Me.fonttype.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.fonttype.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.fonttype.Location = New System.Drawing.Point(565, 6)
        Me.fonttype.Name = "fonttype"
        Me.fonttype.Size = New System.Drawing.Size(45, 13)
        Me.fonttype.TabIndex = 5
        Me.fonttype.Text = "fonttype"
        '
        'QuickSearchPanel
        '
        Me.QuickSearchPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QuickSearchPanel.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.QuickSearchPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QuickSearchPanel.Controls.Add(Me.Label1)
        Me.QuickSearchPanel.Controls.Add(Me.QuickFindExitButton)
        Me.QuickSearchPanel.Controls.Add(Me.QuickSearchTextArea)
        Me.QuickSearchPanel.Controls.Add(Me.QuickSearchUpRB)
        Me.QuickSearchPanel.Controls.Add(Me.QuickSearchDownRB)
        Me.QuickSearchPanel.Controls.Add(Me.QuickSearchButton)
        Me.QuickSearchPanel.Location = New System.Drawing.Point(387, 24)
        Me.QuickSearchPanel.Name = "QuickSearchPanel"
        Me.QuickSearchPanel.Size = New System.Drawing.Size(283, 62)
        Me.QuickSearchPanel.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Search:"
        '
        'QuickFindExitButton
        '
        Me.QuickFindExitButton.Location = New System.Drawing.Point(4, 15)
        Me.QuickFindExitButton.Name = "QuickFindExitButton"
        Me.QuickFindExitButton.Size = New System.Drawing.Size(17, 32)
        Me.QuickFindExitButton.TabIndex = 4
        Me.QuickFindExitButton.Text = "x"
        Me.QuickFindExitButton.UseVisualStyleBackColor = True
        '
        'QuickSearchTextArea
        '
        Me.QuickSearchTextArea.Location = New System.Drawing.Point(30, 8)
        Me.QuickSearchTextArea.Name = "QuickSearchTextArea"
        Me.QuickSearchTextArea.Size = New System.Drawing.Size(242, 20)
        Me.QuickSearchTextArea.TabIndex = 3
        '
        'QuickSearchUpRB
        '
        Me.QuickSearchUpRB.AutoSize = True
        Me.QuickSearchUpRB.Location = New System.Drawing.Point(138, 36)
        Me.QuickSearchUpRB.Name = "QuickSearchUpRB"
        Me.QuickSearchUpRB.Size = New System.Drawing.Size(39, 17)
        Me.QuickSearchUpRB.TabIndex = 2
        Me.QuickSearchUpRB.TabStop = True
        Me.QuickSearchUpRB.Text = "Up"
        Me.QuickSearchUpRB.UseVisualStyleBackColor = True
        '
        'QuickSearchDownRB
        '
        Me.QuickSearchDownRB.AutoSize = True
        Me.QuickSearchDownRB.Checked = True
        Me.QuickSearchDownRB.Location = New System.Drawing.Point(85, 36)
        Me.QuickSearchDownRB.Name = "QuickSearchDownRB"
        Me.QuickSearchDownRB.Size = New System.Drawing.Size(53, 17)
        Me.QuickSearchDownRB.TabIndex = 1
        Me.QuickSearchDownRB.TabStop = True
        Me.QuickSearchDownRB.Text = "Down"
        Me.QuickSearchDownRB.UseVisualStyleBackColor = True
        '
        'QuickSearchButton
        '
        Me.QuickSearchButton.Location = New System.Drawing.Point(196, 33)
        Me.QuickSearchButton.Name = "QuickSearchButton"
        Me.QuickSearchButton.Size = New System.Drawing.Size(75, 23)
        Me.QuickSearchButton.TabIndex = 0
        Me.QuickSearchButton.Text = "Search"
        Me.QuickSearchButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuBorderPanel
        '
        Me.MenuBorderPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuBorderPanel.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.MenuBorderPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MenuBorderPanel.Location = New System.Drawing.Point(1, 24)
        Me.MenuBorderPanel.Name = "MenuBorderPanel"
        Me.MenuBorderPanel.Size = New System.Drawing.Size(668, 1)
        Me.MenuBorderPanel.TabIndex = 8
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(669, 421)
        Me.Controls.Add(Me.QuickSearchPanel)
        Me.Controls.Add(Me.MenuBorderPanel)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.filepath)
        Me.Controls.Add(Me.fonttype)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.fontsize)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.QuickSearchPanel.ResumeLayout(False)
        Me.QuickSearchPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Radionics
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timersplash = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveInstrumentStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadInstrumentStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetInstrumentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrontPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InteriorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Programmenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveTreatmentFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadTreatmentFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditTreatmentFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageWellsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveTreatmentTableOnUSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadTreatmentsFromUSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AutoloadTreatmentsFromSheetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveTreatmentsFromSheetsToUSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnmarkAllTreatmentsInSheetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalysisChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DowsingChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManageWellsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LookForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timersplash
        '
        Me.Timersplash.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ViewMenu, Me.Programmenu, Me.HelpMenu, Me.EditMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.BackColor = System.Drawing.Color.Transparent
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveInstrumentStatusToolStripMenuItem, Me.LoadInstrumentStatusToolStripMenuItem, Me.ToolStripSeparator1, Me.ResetInstrumentToolStripMenuItem1, Me.ToolStripSeparator8, Me.ExitToolStripMenuItem1})
        Me.FileMenu.Font = New System.Drawing.Font("Tahoma", 8.400001!, System.Drawing.FontStyle.Bold)
        Me.FileMenu.ForeColor = System.Drawing.Color.White
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(38, 20)
        Me.FileMenu.Text = "&File"
        '
        'SaveInstrumentStatusToolStripMenuItem
        '
        Me.SaveInstrumentStatusToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.SaveInstrumentStatusToolStripMenuItem.Image = My.Resources.SaveToolStripMenuItem1
        Me.SaveInstrumentStatusToolStripMenuItem.Name = "SaveInstrumentStatusToolStripMenuItem"
        Me.SaveInstrumentStatusToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SaveInstrumentStatusToolStripMenuItem.Text = "Save Instrument Status"
        '
        'LoadInstrumentStatusToolStripMenuItem
        '
        Me.LoadInstrumentStatusToolStripMenuItem.Image = My.Resources.OpenTool_ico
        Me.LoadInstrumentStatusToolStripMenuItem.Name = "LoadInstrumentStatusToolStripMenuItem"
        Me.LoadInstrumentStatusToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.LoadInstrumentStatusToolStripMenuItem.Text = "Load Instrument Status"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(220, 6)
        '
        'ResetInstrumentToolStripMenuItem1
        '
        Me.ResetInstrumentToolStripMenuItem1.Image = My.Resources.cancel
        Me.ResetInstrumentToolStripMenuItem1.Name = "ResetInstrumentToolStripMenuItem1"
        Me.ResetInstrumentToolStripMenuItem1.Size = New System.Drawing.Size(223, 22)
        Me.ResetInstrumentToolStripMenuItem1.Text = "Reset Instrument"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(220, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Image = My.Resources.exiting
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(223, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrontPanelToolStripMenuItem, Me.InteriorToolStripMenuItem})
        Me.ViewMenu.Font = New System.Drawing.Font("Tahoma", 8.400001!, System.Drawing.FontStyle.Bold)
        Me.ViewMenu.ForeColor = System.Drawing.Color.White
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(48, 20)
        Me.ViewMenu.Text = "View"
        '
        'FrontPanelToolStripMenuItem
        '
        Me.FrontPanelToolStripMenuItem.Checked = True
        Me.FrontPanelToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FrontPanelToolStripMenuItem.Name = "FrontPanelToolStripMenuItem"
        Me.FrontPanelToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.FrontPanelToolStripMenuItem.Text = "Front-Panel"
        '
        'InteriorToolStripMenuItem
        '
        Me.InteriorToolStripMenuItem.Name = "InteriorToolStripMenuItem"
        Me.InteriorToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.InteriorToolStripMenuItem.Text = "Interior"
        '
        'Programmenu
        '
        Me.Programmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveTreatmentFileToolStripMenuItem1, Me.LoadTreatmentFileToolStripMenuItem1, Me.ToolStripSeparator13, Me.ToolStripSeparator12, Me.EditTreatmentFileToolStripMenuItem1, Me.ManageWellsToolStripMenuItem, Me.ToolStripSeparator18, Me.ToolStripSeparator14, Me.SaveTreatmentTableOnUSBToolStripMenuItem, Me.LoadTreatmentsFromUSBToolStripMenuItem, Me.ToolStripSeparator19, Me.ToolStripSeparator2, Me.AutoloadTreatmentsFromSheetsToolStripMenuItem, Me.ToolStripSeparator15, Me.ToolStripSeparator10, Me.SaveTreatmentsFromSheetsToUSBToolStripMenuItem, Me.ToolStripSeparator16, Me.ToolStripSeparator17, Me.MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem, Me.UnmarkAllTreatmentsInSheetsToolStripMenuItem})
        Me.Programmenu.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Programmenu.ForeColor = System.Drawing.Color.White
        Me.Programmenu.Name = "Programmenu"
        Me.Programmenu.Size = New System.Drawing.Size(85, 20)
        Me.Programmenu.Text = "Programing"
        '
        'SaveTreatmentFileToolStripMenuItem1
        '
        Me.SaveTreatmentFileToolStripMenuItem1.Image = My.Resources.SaveToolStripMenuItem1
        Me.SaveTreatmentFileToolStripMenuItem1.Name = "SaveTreatmentFileToolStripMenuItem1"
        Me.SaveTreatmentFileToolStripMenuItem1.Size = New System.Drawing.Size(333, 22)
        Me.SaveTreatmentFileToolStripMenuItem1.Text = "Save Treatment File"
        '
        'LoadTreatmentFileToolStripMenuItem1
        '
        Me.LoadTreatmentFileToolStripMenuItem1.Image = My.Resources.OpenToolStripMenuItem1
        Me.LoadTreatmentFileToolStripMenuItem1.Name = "LoadTreatmentFileToolStripMenuItem1"
        Me.LoadTreatmentFileToolStripMenuItem1.Size = New System.Drawing.Size(333, 22)
        Me.LoadTreatmentFileToolStripMenuItem1.Text = "Load Treatment File"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(330, 6)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(330, 6)
        '
        'EditTreatmentFileToolStripMenuItem1
        '
        Me.EditTreatmentFileToolStripMenuItem1.Image = My.Resources.database_edit
        Me.EditTreatmentFileToolStripMenuItem1.Name = "EditTreatmentFileToolStripMenuItem1"
        Me.EditTreatmentFileToolStripMenuItem1.Size = New System.Drawing.Size(333, 22)
        Me.EditTreatmentFileToolStripMenuItem1.Text = "Edit Treatment File"
        '
        'ManageWellsToolStripMenuItem
        '
        Me.ManageWellsToolStripMenuItem.Image = My.Resources.card_edit
        Me.ManageWellsToolStripMenuItem.Name = "ManageWellsToolStripMenuItem"
        Me.ManageWellsToolStripMenuItem.Size = New System.Drawing.Size(333, 22)
        Me.ManageWellsToolStripMenuItem.Text = "Manage Wells"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(330, 6)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(330, 6)
        '
        'SaveTreatmentTableOnUSBToolStripMenuItem
        '
        Me.SaveTreatmentTableOnUSBToolStripMenuItem.Image = My.Resources.arrow_first
        Me.SaveTreatmentTableOnUSBToolStripMenuItem.Name = "SaveTreatmentTableOnUSBToolStripMenuItem"
        Me.SaveTreatmentTableOnUSBToolStripMenuItem.Size = New System.Drawing.Size(333, 22)
        Me.SaveTreatmentTableOnUSBToolStripMenuItem.Text = "Save Treatment Table of VRI on USB"
        '
        'LoadTreatmentsFromUSBToolStripMenuItem
        '
        Me.LoadTreatmentsFromUSBToolStripMenuItem.Image = My.Resources.arrow_out
        Me.LoadTreatmentsFromUSBToolStripMenuItem.Name = "LoadTreatmentsFromUSBToolStripMenuItem"
        Me.LoadTreatmentsFromUSBToolStripMenuItem.Size = New System.Drawing.Size(333, 22)
        Me.LoadTreatmentsFromUSBToolStripMenuItem.Text = "Load Treatments from USB"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(330, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(330, 6)
        '
        'AutoloadTreatmentsFromSheetsToolStripMenuItem
        '
        Me.AutoloadTreatmentsFromSheetsToolStripMenuItem.Image = My.Resources.next_set_2
        Me.AutoloadTreatmentsFromSheetsToolStripMenuItem.Name = "AutoloadTreatmentsFromSheetsToolStripMenuItem"
        Me.AutoloadTreatmentsFromSheetsToolStripMenuItem.Size = New System.Drawing.Size(333, 22)
        Me.AutoloadTreatmentsFromSheetsToolStripMenuItem.Text = "Load Treatments from Treatment Sheets now"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(330, 6)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(330, 6)
        '
        'SaveTreatmentsFromSheetsToUSBToolStripMenuItem
        '
        Me.SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Image = My.Resources.card_edit
        Me.SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Name = "SaveTreatmentsFromSheetsToUSBToolStripMenuItem"
        Me.SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Size = New System.Drawing.Size(333, 22)
        Me.SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Text = "Save Treatments from Sheets to USB"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(330, 6)
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(330, 6)
        '
        'MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem
        '
        Me.MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Image = My.Resources.ok_neu
        Me.MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Name = "MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem"
        Me.MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Size = New System.Drawing.Size(333, 22)
        Me.MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Text = "Mark all Treatments in Sheets as done"
        '
        'UnmarkAllTreatmentsInSheetsToolStripMenuItem
        '
        Me.UnmarkAllTreatmentsInSheetsToolStripMenuItem.Image = My.Resources.db_cancel
        Me.UnmarkAllTreatmentsInSheetsToolStripMenuItem.Name = "UnmarkAllTreatmentsInSheetsToolStripMenuItem"
        Me.UnmarkAllTreatmentsInSheetsToolStripMenuItem.Size = New System.Drawing.Size(333, 22)
        Me.UnmarkAllTreatmentsInSheetsToolStripMenuItem.Text = "Unmark all Treatments in Sheets"
        '
        'HelpMenu
        '
        Me.HelpMenu.BackColor = System.Drawing.Color.Black
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManualToolStripMenuItem, Me.AnalysisChartToolStripMenuItem, Me.DowsingChartToolStripMenuItem, Me.ToolStripSeparator9, Me.ManageWellsToolStripMenuItem1, Me.OptionMenuItem, Me.LookForUpdatesToolStripMenuItem, Me.ToolStripSeparator11, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Font = New System.Drawing.Font("Tahoma", 8.400001!, System.Drawing.FontStyle.Bold)
        Me.HelpMenu.ForeColor = System.Drawing.Color.White
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(46, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'ManualToolStripMenuItem
        '
        Me.ManualToolStripMenuItem.Image = My.Resources.Book_ico
        Me.ManualToolStripMenuItem.Name = "ManualToolStripMenuItem"
        Me.ManualToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ManualToolStripMenuItem.Text = "Manual"
        '
        'AnalysisChartToolStripMenuItem
        '
        Me.AnalysisChartToolStripMenuItem.Image = My.Resources.grid
        Me.AnalysisChartToolStripMenuItem.Name = "AnalysisChartToolStripMenuItem"
        Me.AnalysisChartToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AnalysisChartToolStripMenuItem.Text = "Analysis-Chart"
        '
        'DowsingChartToolStripMenuItem
        '
        Me.DowsingChartToolStripMenuItem.Image = My.Resources.summary
        Me.DowsingChartToolStripMenuItem.Name = "DowsingChartToolStripMenuItem"
        Me.DowsingChartToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DowsingChartToolStripMenuItem.Text = "Dowsing-Chart"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(177, 6)
        '
        'ManageWellsToolStripMenuItem1
        '
        Me.ManageWellsToolStripMenuItem1.Name = "ManageWellsToolStripMenuItem1"
        Me.ManageWellsToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ManageWellsToolStripMenuItem1.Text = "Manage Wells"
        Me.ManageWellsToolStripMenuItem1.Visible = False
        '
        'OptionMenuItem
        '
        Me.OptionMenuItem.Image = My.Resources.options
        Me.OptionMenuItem.Name = "OptionMenuItem"
        Me.OptionMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OptionMenuItem.Text = "Options"
        '
        'LookForUpdatesToolStripMenuItem
        '
        Me.LookForUpdatesToolStripMenuItem.Name = "LookForUpdatesToolStripMenuItem"
        Me.LookForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LookForUpdatesToolStripMenuItem.Text = "Look for Updates"
        Me.LookForUpdatesToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(177, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.info
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'EditMenu
        '
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(75, 20)
        Me.EditMenu.Text = "&Bearbeiten"
        Me.EditMenu.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(324, 6)
        Me.ToolStripSeparator3.Visible = False
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(327, 22)
        Me.SaveAsToolStripMenuItem.Text = "Speichern &unter"
        Me.SaveAsToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(327, 22)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.BackColor = System.Drawing.Color.Black
        Me.ToolStripSeparator4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(324, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(327, 22)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(324, 6)
        Me.ToolStripSeparator5.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.BackColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(327, 22)
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.CascadeToolStripMenuItem.Text = "Ü&berlappend"
        Me.CascadeToolStripMenuItem.Visible = False
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.TileVerticalToolStripMenuItem.Text = "&Nebeneinander"
        Me.TileVerticalToolStripMenuItem.Visible = False
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "&Untereinander"
        Me.TileHorizontalToolStripMenuItem.Visible = False
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.CloseAllToolStripMenuItem.Text = "&Alle schließen"
        Me.CloseAllToolStripMenuItem.Visible = False
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "Symbole &anordnen"
        Me.ArrangeIconsToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(216, 22)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(235, 6)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(235, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.SelectAllToolStripMenuItem.Text = "&Alle auswählen"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ToolBarToolStripMenuItem.Text = "&Symbolleiste"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.StatusBarToolStripMenuItem.Text = "Status&leiste"
        '
        'Radionics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1016, 690)
        Me.Controls.Add(Me.MenuStrip)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.Name = "Radionics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "The Virtual Radionic Instrument (Evaluation Version)"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timersplash As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveInstrumentStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadInstrumentStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResetInstrumentToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalysisChartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DowsingChartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LookForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageWellsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Programmenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveTreatmentFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadTreatmentFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditTreatmentFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageWellsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrontPanelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InteriorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AutoloadTreatmentsFromSheetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveTreatmentsFromSheetsToUSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadTreatmentsFromUSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveTreatmentTableOnUSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnmarkAllTreatmentsInSheetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
End Class

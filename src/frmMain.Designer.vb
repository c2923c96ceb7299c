<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    Friend WithEvents tab_container As System.Windows.Forms.TabControl
    Friend WithEvents TabSubjects As System.Windows.Forms.TabPage
    Friend WithEvents dgvAllSubjects As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnEditSubject As System.Windows.Forms.Button
    Friend WithEvents btnDeleteSubject As System.Windows.Forms.Button
    Friend WithEvents ckbIncludeDeletedSubjects As System.Windows.Forms.CheckBox
    Friend WithEvents ckbShowHI As System.Windows.Forms.CheckBox
    Friend WithEvents ckbShowCI As System.Windows.Forms.CheckBox
    Friend WithEvents ckbShowNH As System.Windows.Forms.CheckBox
    Friend WithEvents TabDatabase As System.Windows.Forms.TabPage
    Friend WithEvents txtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDbBrowse As System.Windows.Forms.Button
    Friend WithEvents grbDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ckbAdminMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabDevices As System.Windows.Forms.TabPage
    Friend WithEvents btnAddSubject As System.Windows.Forms.Button
    Friend WithEvents grbAdminOptions As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnCleanDatabase As System.Windows.Forms.Button
    Friend WithEvents btnDeleteHearingAid As System.Windows.Forms.Button
    Friend WithEvents btnEditHearingAid As System.Windows.Forms.Button
    Friend WithEvents btnAddHearingAid As System.Windows.Forms.Button
    Friend WithEvents btnDeleteCIProcessor As System.Windows.Forms.Button
    Friend WithEvents btnEditCIProcessor As System.Windows.Forms.Button
    Friend WithEvents btnDeleteCochlearImplant As System.Windows.Forms.Button
    Friend WithEvents btnEditCochlearImplant As System.Windows.Forms.Button
    Friend WithEvents dgvHearingAids As System.Windows.Forms.DataGridView
    Friend WithEvents dgvCIProcessors As System.Windows.Forms.DataGridView
    Friend WithEvents dgvCochlearImplants As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblHearingAids As System.Windows.Forms.Label
    Friend WithEvents btnAddCochlearImplant As System.Windows.Forms.Button
    Friend WithEvents lblCochlearImplants As System.Windows.Forms.Label
    Friend WithEvents btnAddCIProcessor As System.Windows.Forms.Button
    Friend WithEvents lblCIProcessors As System.Windows.Forms.Label
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSendEmail As System.Windows.Forms.Button
    Friend WithEvents gbShow As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnUndeleteSubject As System.Windows.Forms.Button
    Friend WithEvents btnSetUIBusy As System.Windows.Forms.Button
    Friend WithEvents btnSetUIReady As System.Windows.Forms.Button
    Friend WithEvents ckbShowPrimaryKeys As System.Windows.Forms.CheckBox
    Friend WithEvents txtCSVQuota As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCSVSeparator As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ExportDatabaseTodb3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToClipboardToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnHAArrowDown As System.Windows.Forms.Button
    Friend WithEvents btnHAArrowUp As System.Windows.Forms.Button
    Friend WithEvents btnCIArrowDown As System.Windows.Forms.Button
    Friend WithEvents btnCIArrowUp As System.Windows.Forms.Button
    Friend WithEvents btnCIProcessorArrowDown As System.Windows.Forms.Button
    Friend WithEvents btnCIProcessorArrowUp As System.Windows.Forms.Button
    Friend WithEvents ckbShowSortIDs As System.Windows.Forms.CheckBox
    Friend WithEvents btnReleaseDatabase As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnFontMinus As System.Windows.Forms.Button
    Friend WithEvents btnFontPlus As System.Windows.Forms.Button
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblInfoBottom As System.Windows.Forms.Label
    Friend WithEvents ShortcutsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPrintSelected As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents btnShowInExplorerName As System.Windows.Forms.Button
    Friend WithEvents btnSQLExecure As System.Windows.Forms.Button
    Friend WithEvents txtVerCurrentMajor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVerRecommendedRevision As System.Windows.Forms.TextBox
    Friend WithEvents txtVerRequiredRevision As System.Windows.Forms.TextBox
    Friend WithEvents txtVerCurrentRevision As System.Windows.Forms.TextBox
    Friend WithEvents txtVerRecommendedBuild As System.Windows.Forms.TextBox
    Friend WithEvents txtVerRequiredBuild As System.Windows.Forms.TextBox
    Friend WithEvents txtVerRequiredMajor As System.Windows.Forms.TextBox
    Friend WithEvents txtVerCurrentBuild As System.Windows.Forms.TextBox
    Friend WithEvents txtVerRecommendedMajor As System.Windows.Forms.TextBox
    Friend WithEvents txtVerRecommendedMinor As System.Windows.Forms.TextBox
    Friend WithEvents txtVerCurrentMinor As System.Windows.Forms.TextBox
    Friend WithEvents txtVerRequiredMinor As System.Windows.Forms.TextBox
    Friend WithEvents gbVersions As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnDBVersionsSave As System.Windows.Forms.Button
    Friend WithEvents CreateNewDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateMATLABStructureScriptMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOptionsFile As System.Windows.Forms.TextBox
    Friend WithEvents ckbRememberSearch As System.Windows.Forms.CheckBox
    Friend WithEvents ckbHideEmptyCols As System.Windows.Forms.CheckBox
    Friend WithEvents ckbInactive As System.Windows.Forms.CheckBox
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblAutoSearchTimer As System.Windows.Forms.Label
    Friend WithEvents AutoSearchTimer As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbOptionsBrowse As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbAutoSize As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grbSQLDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents txtSQLCommands As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnImportCSV As System.Windows.Forms.Button
    Friend WithEvents btnNull2Empty As System.Windows.Forms.Button
    Friend WithEvents btnCheckCsvForExistingSubjects As System.Windows.Forms.Button
    Friend WithEvents ckbPhonetics As System.Windows.Forms.CheckBox
    Friend WithEvents IDvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckbNewsletter As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbIncludeHeadersInClipboard As System.Windows.Forms.CheckBox
    Friend WithEvents txtPreview As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrentCell As System.Windows.Forms.Label
    Friend WithEvents ckbM As System.Windows.Forms.CheckBox
    Friend WithEvents ckbF As System.Windows.Forms.CheckBox
    Friend WithEvents cmbOptionsReset As System.Windows.Forms.Button
    Friend WithEvents ckbBiLat As System.Windows.Forms.CheckBox
    Friend WithEvents ckbUniLat As System.Windows.Forms.CheckBox
    Friend WithEvents txtUpdatePath As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ckbDatesSortable As System.Windows.Forms.CheckBox
    Friend WithEvents CreditsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnShowInExplorerID As System.Windows.Forms.Button
    Friend WithEvents gbPaths As System.Windows.Forms.GroupBox
    Friend WithEvents btnPathsSave As System.Windows.Forms.Button
    Friend WithEvents txtDirMainExperimentsID As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDirMainExperiments As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents OpenDocumentationFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryOfSubjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

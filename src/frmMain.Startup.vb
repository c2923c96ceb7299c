Option Explicit On

Imports System.Data.SQLite

Partial Public Class frmMain

    Public bChanged As Boolean = True   'Flag to mark changed to table

    ' Following two variables are used to save the row and column  
    ' IDs in the deleting process. 
    ' in the main form can be restored. 
    Public glRememberIndexRow As Integer = 0 'dgvAllSubjects.CurrentCell.RowIndex
    Public glRememberIndexColumn As Integer = 1 'dgvAllSubjects.CurrentCell.ColumnIndex
    Private glRememberIndexFirstRow As Integer = 0 ' first row displayed

    ' true if version of application is below required version of database
    Private gbVersionBelowRequired As Boolean = False

    ' directories to experiments and .sfx files with experiment ID's
    Public gszDirMainExperiments As String = ""
    Public gszDirMainExperimentsID As String = ""

    ' last directory used with ID search/replace - to be accessed by frmSubject
    Public gszDirID As String = ""

    ' program is fully started?
    Private bInitialzed As Boolean = False

    ' Update software directory
    Private gDirUpdateSoftware As String = ""

    ' Preview render flag
    Private bSuspendPreview As Boolean = False

    ' Is second page active in preview window?
    Public gbSecondPage As Boolean = False

    ' Is DEFAULT button in Options dialog pressed and sethings have been reset?
    Private bResetOptions As Boolean = False

    Private t1stLogOpen As DateTime

    ''' <summary>
    ''' New function to concenate strings.
    ''' </summary>
    ''' <param name="OriginalString"></param>
    ''' <param name="AppendString"></param>
    ''' <param name="Separator"></param>
    Public Sub AppendToString(ByRef OriginalString As String,
                              ByVal AppendString As String, Optional ByVal Separator As String = ", ",
                              Optional ByVal AddBeforeCellContent As Boolean = False)
        ' In VB a Nothing string also equals "", so a Nothing original simply takes AppendString
        ' with no separator. Otherwise "A" plus "B" gives "A, B", or "B, A" when prepending.
        If OriginalString = "" Then
            OriginalString = AppendString
        ElseIf (AddBeforeCellContent) Then
            OriginalString = AppendString + Separator + OriginalString
        Else
            OriginalString = OriginalString + Separator + AppendString
        End If
    End Sub

    ''' <summary>
    ''' Important: Turn off DataGridView Sorting property for columns (otherwise slow)
    ''' </summary>
    Private Sub SetOptimalColumnWidth()
        Dim nCurrColumnSize As Integer
        Dim i As Integer
        Dim bAlignRight As Boolean
        Dim AutosizeTime As DateTime

        With dgvAllSubjects

            ' Any other index, including -1 when nothing is selected, leaves all sizing unchanged.
            Select Case cmbAutoSize.SelectedIndex

                Case 0          ' Optimal format
                    .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

                Case 1          ' Full autoresize, sort subsequently
                    .AutoResizeColumns()
                    dgvHearingAids.AutoResizeColumns()
                    ' Sorts by the fifth grid column, ascending. If the grid columns follow the
                    ' table order (dbid, manufacturer, model, description, sortid), this is
                    ' sortid.
                    dgvHearingAids.Sort(dgvHearingAids.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
                    dgvCochlearImplants.AutoResizeColumns()
                    dgvCochlearImplants.Sort(dgvCochlearImplants.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
                    dgvCIProcessors.AutoResizeColumns()
                    dgvCIProcessors.Sort(dgvCIProcessors.Columns(4), System.ComponentModel.ListSortDirection.Ascending)

                Case 2          ' Autoresize, but pre-sort and add any filter afterwards

                    ' Pre-sort
                    dgvHearingAids.AutoResizeColumns()
                    dgvHearingAids.Sort(dgvHearingAids.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
                    dgvCochlearImplants.AutoResizeColumns()
                    dgvCochlearImplants.Sort(dgvCochlearImplants.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
                    dgvCIProcessors.AutoResizeColumns()
                    dgvCIProcessors.Sort(dgvCIProcessors.Columns(4), System.ComponentModel.ListSortDirection.Ascending)

                    ' Autosize columns only if above pixel maximal: bound was 13.6 inches width of file path 
                    bAlignRight = False
                    AutosizeTime = Now
                    ' Widths are fitted to the header text only, not to the cell contents.
                    .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.ColumnHeader)
                    ' Cap per column is one fifteenth of the grid width. A 1500 pixel grid gives
                    ' 100 pixels. CInt rounds half to even.
                    nCurrColumnSize = CInt(.Width / 15)                   ' Arbitrary value for screen optimal column width
                    ' Columns 0 to 4 are never capped.
                    For i = 5 To .ColumnCount - 1
                        If (.Columns(i).Width > nCurrColumnSize) Then
                            .Columns(i).Width = nCurrColumnSize
                            bAlignRight = True
                        End If
                    Next
                    Console.WriteLine("# Resizing Columns: " + Now.Subtract(AutosizeTime).TotalSeconds.ToString("0.000") + " s")

            End Select
        End With

    End Sub

    ''' <summary>
    ''' Create one table in the ISF file.
    ''' </summary>
    ''' <param name="szTableName">Name of table to create. Valid input is "implants", "processors", "hearingaids", "version", "preferences", or "subjects".</param>
    ''' <returns>Empty String if successful, otherwise error message</returns>
    Private Function CreateISFTables(ByVal szTableName As String) As String

        Dim sConn As New SQLiteConnection
        Dim sCmd As SQLiteCommand
        ' Identifier quoting for SQLite: embedded double quotes are doubled and the name is
        ' wrapped in quotes. For example, a"b becomes "a""b".
        Dim szQuotedTable As String = """" + Replace(szTableName, """", """""") + """"

        sConn.ConnectionString = String.Concat("Data Source=", DbFile, ";")
        ' Open runs outside the Try, so a failure to open raises to the caller instead of
        ' returning a message.
        sConn.Open()
        sCmd = sConn.CreateCommand

        ' Any name other than the device tables, "version" and "preferences" gets the subjects
        ' schema.
        If (szTableName = "implants") Or (szTableName = "processors") Or _
           (szTableName = "hearingaids") Then

            sCmd.CommandText = "CREATE TABLE " + szQuotedTable + _
                "(dbid INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT, manufacturer TEXT, model TEXT, " + _
                "description TEXT, sortid INTEGER);"

        ElseIf (szTableName = "version") Then

            sCmd.CommandText = "CREATE TABLE " + szQuotedTable + _
                "(dbid INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT, major INTEGER, minor INTEGER, " + _
                "build INTEGER, revision INTEGER, description TEXT);"

        ElseIf (szTableName = "preferences") Then

            sCmd.CommandText = "CREATE TABLE " + szQuotedTable + _
                "(dbid INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT, key TEXT, value TEXT);"
        Else

            sCmd.CommandText = "CREATE TABLE " + szQuotedTable + _
            "(dbid INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT, type TEXT, typeid INTEGER, " + _
            "lastname TEXT, firstname TEXT, birthday TEXT, nationality TEXT, " + _
            "howrecruited TEXT, adress TEXT, city TEXT, postalcode TEXT, country TEXT, " + _
            "phonepriv1 TEXT, phonepriv2 TEXT, phoneoff1 TEXT, phoneoff2 TEXT, " + _
            "fax1 TEXT, fax2 TEXT, emailadress TEXT, hal INTEGER, haldate TEXT, har INTEGER, " + _
            "hardate TEXT, deafldate TEXT, firstopldate TEXT, firstoplcomment TEXT, " + _
            "lastopldate TEXT, lastoplcomment TEXT, " + _
            "firstimplantl INTEGER, currentimplantl INTEGER, firstprocl INTEGER, currentprocl INTEGER, " + _
            "deafrdate TEXT, firstoprdate TEXT, firstoprcomment TEXT, lastoprdate TEXT, " + _
            "lastoprcomment TEXT, " + _
            "firstimplantr INTEGER, currentimplantr INTEGER, firstprocr INTEGER, currentprocr INTEGER, " + _
            "etiology TEXT, lastagra TEXT, agral TEXT, agrar TEXT, otherimpairments TEXT, " + _
            "extstudies TEXT, aristudies TEXT, comments TEXT, confidentalcomments TEXT, " + _
            "carlicense TEXT, banknr TEXT, accountnr TEXT, valid INTEGER, " + _
            "phoneticsid TEXT, education TEXT, matlabparameters TEXT, status TEXT, " + _
            "createddate TEXT, modifieddate TEXT, gender INTEGER, recordsdate TEXT, " + _
            "agerecords TEXT, birthplace TEXT, smoker TEXT, phoneticsflags INTEGER, " + _
            "phoneticsproject TEXT, records2 TEXT, phoneticscomments TEXT, relatives TEXT, " + _
            "education2 INTEGER, language TEXT, " + _
            "explorerpostfix TEXT);"
        End If

        ' Any failure of CREATE TABLE returns the message below, including when the table already
        ' exists. Callers must treat a non-empty result as failure.
        Try
            sCmd.ExecuteNonQuery()       'Execute command and create table
        Catch
            sConn.Close()
            Return "Error when creating new database. Please delete old database file before creating a new one!"
        End Try
        sCmd.Dispose()
        sConn.Close()
        Return ""
    End Function

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Save options unless they have been reset
        If (Not bResetOptions) Then
            ' The same per-user AppData path is read in Load and shown in txtOptionsFile, so keep
            ' all three in step. After defaults were restored nothing is written, so the values
            ' held in memory at closing do not reach the file.
            Options.WriteFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\Subjects\subjects.ini")
        End If
    End Sub

    Private Sub WriteMainFormHeader()
        Dim szVersion As String = My.Application.Info.Version.Major.ToString & "." & _
           My.Application.Info.Version.Minor.ToString & "." & _
           My.Application.Info.Version.Build.ToString

        If My.Application.Info.Version.Revision <> 0 Then
            szVersion = szVersion & "." & My.Application.Info.Version.Revision.ToString
        End If

        If System.Diagnostics.Debugger.IsAttached Then
            ' DbFile must already be set when this runs, because it appears in the window title.
            Me.Text = "[ " + DbFile + " ] - Subjects Database " + szVersion + _
                "   --   Contoso Hearing Lab   --   DEBUG VERSION"

        Else
            Me.Text = "[ " + DbFile + " ] - Subjects Database " + szVersion + _
                "   --   Contoso Hearing Lab"
        End If

    End Sub



    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rectMainFormCrit As Double
        Dim szError As String             'Error message from function

        ' To speed up datagrid rendering, lets set the double buffered property
        ' of the datagrid to true. This can be done like this
        ' Be sure to execute this code in the form's load event. 
        Dim dgPropertyInfo As Object = GetType(DataGridView).GetProperty( _
        "DoubleBuffered", System.Reflection.BindingFlags.Instance Or _
        System.Reflection.BindingFlags.NonPublic)

        ' DoubleBuffered is protected on DataGridView, so it is reached through reflection with
        ' NonPublic. dgPropertyInfo is declared As Object, which makes these calls late-bound.
        dgPropertyInfo.SetValue(dgvAllSubjects, True, Nothing)
        dgPropertyInfo.SetValue(dgvHearingAids, True, Nothing)
        dgPropertyInfo.SetValue(dgvCIProcessors, True, Nothing)
        dgPropertyInfo.SetValue(dgvCochlearImplants, True, Nothing)

        ' Clear settings parameters
        Options.ClearParameters()

        'Load options to variables
        szError = Options.ReadFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\Subjects\subjects.ini")
        If (szError <> "") Then
            MsgBox(szError, MsgBoxStyle.Critical, My.Application.Info.Title)
            ' bInitialzed is still False, so only the preview is refreshed and the database is not
            ' loaded.
            SetUIReady()
            Exit Sub
        End If

        ' Check the main form positions
        If (Options.grectMain.Width < MinimumSize.Width) Then Options.grectMain.Width = MinimumSize.Width
        ' The saved size is raised to MinimumSize before it is applied.
        Me.Width = Options.grectMain.Width
        If (Options.grectMain.Height < MinimumSize.Height) Then Options.grectMain.Height = MinimumSize.Height
        Me.Height = Options.grectMain.Height

        rectMainFormCrit = 0.0
        If (Options.grectMain.WindowState <> FormWindowState.Maximized) Then
            rectMainFormCrit = 0.25
        End If
        ' For a normal window at least a quarter of its width must stay on the primary screen at
        ' the right edge. For example, width 1200 on a 1920 screen caps Left at 1620. A maximized
        ' window uses factor 0, which only clamps Left to the screen width.
        If (Options.grectMain.Left + rectMainFormCrit * Options.grectMain.Width > Screen.PrimaryScreen.Bounds.Width) Then
            Options.grectMain.Left = CInt(Screen.PrimaryScreen.Bounds.Width - rectMainFormCrit * Options.grectMain.Width)
        End If
        ' Mirror rule for the left edge: with factor 0.25 and width 1200, Left may go down to
        ' -900, so the rightmost 300 pixels stay visible. Only the primary screen's bounds are
        ' checked, so a position on another monitor is pulled back onto it.
        If (Options.grectMain.Left + 3 * rectMainFormCrit * Options.grectMain.Width < 0) Then
            Options.grectMain.Left = CInt(-3 * rectMainFormCrit * Options.grectMain.Width)
        End If
        If (Options.grectMain.Top + rectMainFormCrit * Options.grectMain.Height > Screen.PrimaryScreen.Bounds.Height) Then
            Options.grectMain.Top = CInt(Screen.PrimaryScreen.Bounds.Height - rectMainFormCrit * Options.grectMain.Height)
        End If
        ' Top is never negative, so the title bar cannot start above the screen. The bottom keeps
        ' a quarter of the height visible, like the right edge.
        If (Options.grectMain.Top < 0) Then
            Options.grectMain.Top = 0
        End If
        ' Only X and Y are applied, so the width and height set above are kept. Maximizing comes
        ' after this, so restoring the window returns to the saved position.
        Me.SetBounds(Options.grectMain.Left, Options.grectMain.Top, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
        If (Options.grectMain.WindowState = FormWindowState.Maximized) Then
            Me.WindowState = FormWindowState.Maximized
        End If

        ' This touches the default instances of frmSubject and frmDevice, which creates them if
        ' they do not exist yet.
        UpdateAdminMode()

        'Inform user that program is working
        SetUIBusy()

        txtVerCurrentMajor.Text = My.Application.Info.Version.Major.ToString
        txtVerCurrentMinor.Text = My.Application.Info.Version.Minor.ToString
        txtVerCurrentBuild.Text = My.Application.Info.Version.Build.ToString
        txtVerCurrentRevision.Text = My.Application.Info.Version.Revision.ToString

        'On the first start of software set database
        bInitialzed = True
        ' An empty path means this is the first start, so the default database location is used.
        If (txtDatabase.Text = "") Then
            txtDatabase.Text = "\\fs.lab.example\Fileserver\Lab\Organization\Experiments\Subject Data\Subjects.db3"
        Else
            ' The path rewrites run from the most specific old prefix to the most general. The
            ' output of the first rule still carries the old host and is completed by the general
            ' host rule further down. Putting the general rule first would catch paths meant for
            ' the specific rules. Replace compares case-sensitively here.
            txtDatabase.Text = Replace(txtDatabase.Text, "\\oldfs.lab.example\Organization\", _
                "\\oldfs.lab.example\Lab\Organization\")
            txtDatabase.Text = Replace(txtDatabase.Text, "\\oldfs.lab.example\Public\", _
                "\\fs.lab.example\Fileserver\Lab\")
            txtDatabase.Text = Replace(txtDatabase.Text, "\\oldfs.lab.example\", _
                "\\fs.lab.example\Fileserver\")
            txtDatabase.Text = Replace(txtDatabase.Text, "\\oldfs\", _
                "\\fs.lab.example\Fileserver\")
        End If

        'Set application name and paths
        WriteMainFormHeader()

        'Reads database into memory and refreshes data
        'Fill data in the tables
        szError = RefreshData(False, -1)
        If (szError <> "") Then
            MsgBox(szError, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SQL Error")

            lblInfoBottom.Text = "Database Error"
            lblInfoBottom.BackColor = Color.Yellow

            txtPreview.Text = "Database Error"
            txtPreview.ForeColor = Color.Red

        Else
            lblInfoBottom.BackColor = Color.Transparent
        End If

        ' When RefreshData failed, szError is passed on so the preview keeps the error text set
        ' above instead of being overwritten.
        SetUIReady(szError)

        ' Recover saved or lost data from subject index files after RefreshData
        SubjectsIndexRecover(True)

        '''''''''''''''''''''''''''''''''''''''''
        ' Find resource directory
        ' This code is similar to GetAppPath in modFilerw but can't be accessed since
        ' some of the forms require an App.Path which does not exist when on a remote PC
        ' Therefore, no ref to AppPath can be made which forces to write it here
        AppResourcesDirectory = My.Application.Info.DirectoryPath
        ' A trailing backslash is stripped first so the "\bin" test can match. Both X:\Tool\bin\
        ' and X:\Tool end up with Resources\Application below X:\Tool.
        If (Strings.Right(AppResourcesDirectory, Len("\")) = "\") Then
            AppResourcesDirectory = Strings.Left(AppResourcesDirectory, Len(AppResourcesDirectory) - Len("\"))
        End If
        If (Strings.Right(AppResourcesDirectory, Len("\bin")) = "\bin") Then
            AppResourcesDirectory = Strings.Left(AppResourcesDirectory, Len(AppResourcesDirectory) - Len("\bin")) + "\Resources\Application"
        Else
            AppResourcesDirectory = AppResourcesDirectory & "\Resources\Application"
        End If

        ' Dir returns "" when nothing is found, and that compares equal to Nothing. The fallback
        ' is the application directory itself.
        If (Dir(AppResourcesDirectory, vbDirectory) = Nothing) Then
            AppResourcesDirectory = My.Application.Info.DirectoryPath
        End If

        ' Find options file directory
        txtOptionsFile.Text = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\Subjects\subjects.ini"

        ' Select search textbox
        txtSearch.Select()

    End Sub

    '#####################################################################################################################################
    ' FORM INITIALIZE/DEINIT
    '#####################################################################################################################################
    '*************************************************************************************************************************************
    ' User-specific functions
    '*************************************************************************************************************************************
    ' Constructor
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub SetUIBusy()
        If (bInitialzed) Then
            SetUI(True)
        End If
    End Sub

    Public Sub SetUIReady(Optional ByVal szErr As String = "")
        ' An error leaves the preview unchanged so the error text stays visible.
        If (szErr = "") Then            'preview is only filled if there is no error
            ShowPreviewText()
        End If

        ' Controls are toggled only after startup has set bInitialzed.
        If (bInitialzed) Then
            SetUI(False)
        End If
    End Sub

    Private Sub UpdateAdminMode()
        btnUndeleteSubject.Visible = ckbAdminMode.Checked
        btnCleanDatabase.Visible = ckbAdminMode.Checked

        ckbIncludeDeletedSubjects.Visible = ckbAdminMode.Checked
        frmSubject.gbConfidentalComments.Visible = ckbAdminMode.Checked
        frmSubject.lblPrimaryKey.Visible = (ckbAdminMode.Checked And ckbShowPrimaryKeys.Checked)
        frmSubject.txtID.Enabled = ckbAdminMode.Checked
        frmSubject.rdbHearingNH.Enabled = ckbAdminMode.Checked
        frmSubject.rdbHearingCI.Enabled = ckbAdminMode.Checked
        frmSubject.rdbHearingHI.Enabled = ckbAdminMode.Checked

        'Allow in admin mode that record dates are editable
        If (ckbAdminMode.Checked) Then
            frmSubject.txtRecordsDates.ReadOnly = False
        Else
            frmSubject.txtRecordsDates.ReadOnly = True
        End If

        frmSubject.lblPhFlags.Visible = ckbAdminMode.Checked


        btnDeleteHearingAid.Visible = ckbAdminMode.Checked
        btnDeleteCochlearImplant.Visible = ckbAdminMode.Checked
        btnDeleteCIProcessor.Visible = ckbAdminMode.Checked
        btnHAArrowUp.Visible = ckbAdminMode.Checked
        btnHAArrowDown.Visible = ckbAdminMode.Checked
        btnCIArrowUp.Visible = ckbAdminMode.Checked
        btnCIArrowDown.Visible = ckbAdminMode.Checked
        btnCIProcessorArrowUp.Visible = ckbAdminMode.Checked
        btnCIProcessorArrowDown.Visible = ckbAdminMode.Checked

        frmDevice.gbSortID.Visible = ckbAdminMode.Checked
        grbAdminOptions.Visible = ckbAdminMode.Checked
        grbSQLDatabase.Visible = ckbAdminMode.Checked

    End Sub

    Private Sub SetUI(ByVal bBusy As Boolean)
        ' The preview is suspended exactly while the UI is busy.
        bSuspendPreview = bBusy

        ' First page
        btnAddSubject.Enabled = Not bBusy
        btnEditSubject.Enabled = Not bBusy
        btnSendEmail.Enabled = Not bBusy
        btnDeleteSubject.Enabled = Not bBusy
        btnUndeleteSubject.Enabled = Not bBusy
        btnCleanDatabase.Enabled = Not bBusy

        txtPreview.Enabled = Not bBusy
        txtSearch.Enabled = Not bBusy
        btnSearch.Enabled = Not bBusy
        btnFontPlus.Enabled = Not bBusy
        btnFontMinus.Enabled = Not bBusy
        btnPrintSelected.Enabled = Not bBusy
        btnShowInExplorerName.Enabled = Not bBusy
        btnShowInExplorerID.Enabled = Not bBusy

        btnAddHearingAid.Enabled = Not bBusy
        btnAddCochlearImplant.Enabled = Not bBusy
        btnAddCIProcessor.Enabled = Not bBusy
        btnEditHearingAid.Enabled = Not bBusy
        btnEditCochlearImplant.Enabled = Not bBusy
        btnEditCIProcessor.Enabled = Not bBusy
        btnDeleteHearingAid.Enabled = Not bBusy
        btnDeleteCochlearImplant.Enabled = Not bBusy
        btnDeleteCIProcessor.Enabled = Not bBusy

        btnHAArrowDown.Enabled = Not bBusy
        btnHAArrowUp.Enabled = Not bBusy
        btnCIArrowDown.Enabled = Not bBusy
        btnCIArrowUp.Enabled = Not bBusy
        btnCIProcessorArrowDown.Enabled = Not bBusy
        btnCIProcessorArrowUp.Enabled = Not bBusy

        ' Settings menu
        grbDatabase.Enabled = Not bBusy
        grbSQLDatabase.Enabled = Not bBusy
        gbPaths.Enabled = Not bBusy


        gbVersions.Enabled = Not bBusy
        ckbShowPrimaryKeys.Enabled = Not bBusy
        ckbHideEmptyCols.Enabled = Not bBusy
        ckbDatesSortable.Enabled = Not bBusy
        ckbShowSortIDs.Enabled = Not bBusy
        lblAutoSearchTimer.Enabled = Not bBusy
        AutoSearchTimer.Enabled = Not bBusy


        ' Menu
        FileToolStripMenuItem.Enabled = Not bBusy
        SettingsToolStripMenuItem.Enabled = Not bBusy
        HelpToolStripMenuItem.Enabled = Not bBusy

        ' SetUI changes only Enabled. Visibility of admin-only controls is re-applied here from
        ' the menu check every time.
        UpdateAdminMode()

    End Sub

End Class

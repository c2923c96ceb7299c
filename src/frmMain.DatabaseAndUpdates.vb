Imports System.Data.SQLite

Partial Public Class frmMain

    Private Sub btnSetDBVersions_Click(sender As Object, e As System.EventArgs) Handles btnDBVersionsSave.Click

        ' make form busy
        SetUIBusy()

        ' validate content length of database versions
        txtVerRecommendedMajor.Text = TStr(Val(txtVerRecommendedMajor.Text))
        txtVerRecommendedMinor.Text = TStr(Val(txtVerRecommendedMinor.Text))
        txtVerRecommendedBuild.Text = TStr(Val(txtVerRecommendedBuild.Text))
        txtVerRecommendedRevision.Text = TStr(Val(txtVerRecommendedRevision.Text))
        txtVerRequiredMajor.Text = TStr(Val(txtVerRequiredMajor.Text))
        txtVerRequiredMinor.Text = TStr(Val(txtVerRequiredMinor.Text))
        txtVerRequiredBuild.Text = TStr(Val(txtVerRequiredBuild.Text))
        txtVerRequiredRevision.Text = TStr(Val(txtVerRequiredRevision.Text))

        ' switch textboxes if recommended version is lower than required version (e.g. during typing)

        If CInt(txtVerRecommendedMajor.Text) <= CInt(txtVerRequiredMajor.Text) Then
            txtVerRequiredMajor.Text = txtVerRecommendedMajor.Text
            If CInt(txtVerRecommendedMinor.Text) <= CInt(txtVerRequiredMinor.Text) Then
                txtVerRequiredMinor.Text = txtVerRecommendedMinor.Text
                If CInt(txtVerRecommendedBuild.Text) <= CInt(txtVerRequiredBuild.Text) Then
                    txtVerRequiredBuild.Text = txtVerRecommendedBuild.Text
                    If CInt(txtVerRecommendedRevision.Text) < CInt(txtVerRequiredRevision.Text) Then
                        txtVerRequiredRevision.Text = txtVerRecommendedRevision.Text
                    End If
                End If
            End If
        End If

        ' open new connection to database
        Dim con As New SQLiteConnection
        con.ConnectionString = "Data Source=" & DbFile & ";"
        con.Open()

        Dim cmd As SQLiteCommand
        cmd = con.CreateCommand

        ' store recommended database version
        cmd.CommandText = "UPDATE version SET major= " & txtVerRecommendedMajor.Text & ", minor = " & _
            txtVerRecommendedMinor.Text & ", build = " & txtVerRecommendedBuild.Text & ", revision = " & _
            txtVerRecommendedRevision.Text & " WHERE description = 'recommended'"

        Try
            cmd.ExecuteNonQuery()
        Catch
            MsgBox("Error when setting database version (recommended version).")
        End Try

        ' store required database version
        cmd = con.CreateCommand
        cmd.CommandText = "UPDATE version SET major= " & txtVerRequiredMajor.Text & ", minor = " & _
            txtVerRequiredMinor.Text & ", build = " & txtVerRequiredBuild.Text & ", revision = " & _
            txtVerRequiredRevision.Text & " WHERE description = 'required'"

        Try
            cmd.ExecuteNonQuery()
        Catch
            con.Close()
            MsgBox("Error when setting database version (required version).")
        End Try

        ' close connection
        cmd.Dispose()
        con.Close()

        ' make form ready
        SetUIReady("")

    End Sub

    Private Sub CreateNewDatabaseToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CreateNewDatabaseToolStripMenuItem.Click

        ' set form busy
        SetUIBusy()

        Dim sError As String = Nothing
        Dim objSaveFile As New SaveFileDialog
        objSaveFile.Filter = "SQLite 3 (*.db3)|*.db3|SQLite 3 (*.db)|*.db|All Files (*.*)|*.*"
        objSaveFile.FileName = "subjects.db3"
        objSaveFile.OverwritePrompt = True
        If objSaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If IO.File.Exists(objSaveFile.FileName) Then
                ' rename existing file with ~ and try to delete it afterwards
                Dim sTempFile As String = Nothing
                Try
                    sTempFile = IO.Path.GetDirectoryName(objSaveFile.FileName) & "\~" & IO.Path.GetFileName(objSaveFile.FileName)
                    If IO.File.Exists(sTempFile) Then IO.File.Delete(sTempFile)
                    My.Computer.FileSystem.RenameFile(objSaveFile.FileName, IO.Path.GetFileName(sTempFile))
                    Debug.Print("file overwritten: " & objSaveFile.FileName)
                Catch
                    sError = "Error when trying to overwrite existing file. Please check if it is locked by another instance or application!" & vbCrLf & vbCrLf & _
                        "Files to check:" & vbCrLf & objSaveFile.FileName & vbCrLf & sTempFile
                    GoTo showerror
                End Try
            Else
                Debug.Print("file created: " & objSaveFile.FileName)
            End If
            txtDatabase.Text = objSaveFile.FileName

            ' open new connection to database (this creates the file)
            Dim con As New SQLite.SQLiteConnection
            con.ConnectionString = "Data Source=" & DbFile & ";"
            con.Open()
            con.Close()

            ' create tables
            CreateISFTables("version")
            CreateISFTables("preferences")
            CreateISFTables("hearingaids")
            CreateISFTables("processors")
            CreateISFTables("implants")
            CreateISFTables("subjects")

            ' populate databases with default values
            FillDatabasesWithDefaultValues()

            ' update all databases
            sError = RefreshData(False, -1)

        End If

showerror:
        If sError <> "" Then
            MsgBox(sError, MsgBoxStyle.Critical, "Create New Database")
        End If

        ' make form ready
        WriteMainFormHeader()
        SetUIReady("")

    End Sub

    Private Sub ckbsChange_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckbHideEmptyCols.CheckedChanged, ckbDatesSortable.CheckedChanged

        ' set form busy
        SetUIBusy()

        ' update database
        Dim s As String = RefreshData(False, -1)

        ' show error if something went wrong
        If s <> "" Then
            MsgBox(s, MsgBoxStyle.Critical, "SQL Error")
        End If

        ' make form ready
        SetUIReady("")

    End Sub

    Private Sub ckbInactive_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckbInactive.CheckedChanged

        ' only if form is initialized
        If bInitialzed Then

            ' do everything as with textbox
            SubjectsIndexSnapShot(-1)
            Timer2.Stop()
            If AutoSearchTimer.Value > 0 Then
                Timer2.Start()
            End If
            SubjectsIndexRecover(False)

        End If

    End Sub

    Private Sub txtDatabase_Leave(sender As Object, e As System.EventArgs) Handles txtDatabase.Leave

        ' do nothing if database file has not really changed
        If mDbFile = DbFile Then
            Exit Sub
        Else
            mDbFile = DbFile
        End If

        ' set form busy
        SetUIBusy()

        ' write filename to form header/titlebar
        WriteMainFormHeader()

        ' update database
        Dim s As String = RefreshData(False, -1)

        ' show error if something went wrong
        If s <> "" Then
            dgvAllSubjects.RowCount = 0
            dgvCIProcessors.RowCount = 0
            dgvCochlearImplants.RowCount = 0
            dgvHearingAids.RowCount = 0
            MsgBox(s, MsgBoxStyle.Critical, "SQL Error")
            lblInfoBottom.Text = "Database Error"
            lblInfoBottom.BackColor = Color.Yellow
            txtPreview.Text = "Database Error"
            txtPreview.ForeColor = Color.Red
        End If

        ' make form ready again
        SetUIReady(s)

    End Sub

    Private Sub dgvAllSubjects_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgvAllSubjects.SelectionChanged

        ' preview if not supressed
        If Not bSuspendPreview Then
            ' set bottom info text
            InfoBottomText(False)

            ' show preview info
            ShowPreviewText()
        End If

    End Sub

    Private Sub ShowPreviewText()

        If dgvAllSubjects.RowCount > 0 Then
            ' show subjects name as label text above preview

            Dim lbltxt As String = dgvAllSubjects(1, dgvAllSubjects.CurrentCell.RowIndex).Value & dgvAllSubjects(2, dgvAllSubjects.CurrentCell.RowIndex).Value
            If dgvAllSubjects(3, dgvAllSubjects.CurrentCell.RowIndex).Value <> "" Then
                lbltxt = lbltxt & " / " & dgvAllSubjects(3, dgvAllSubjects.CurrentCell.RowIndex).Value
            End If

            If lbltxt <> "" Then
                lblCurrentCell.Text = lbltxt & ":"

                ' unfortunately we have to resize the font until it fits...
                lblCurrentCell.Font = New Font(lblCurrentCell.Font.FontFamily, 10, lblCurrentCell.Font.Style)
                '                                                     set Font Size, I want 10 here      ^^        
                While lblCurrentCell.Width < TextRenderer.MeasureText(lblCurrentCell.Text, New Font(lblCurrentCell.Font.FontFamily, lblCurrentCell.Font.Size, lblCurrentCell.Font.Style)).Width
                    lblCurrentCell.Font = New Font(lblCurrentCell.Font.FontFamily, lblCurrentCell.Font.Size - 0.25F, lblCurrentCell.Font.Style)
                End While
            Else
                lblCurrentCell.Text = ""
            End If

            If Not dgvAllSubjects.CurrentCell.Value = Nothing Then
                txtPreview.Text = dgvAllSubjects.CurrentCell.Value.ToString
                txtPreview.ForeColor = Color.Black
            Else
                txtPreview.Text = ""
            End If

        Else
            If Not ckbShowCI.Checked And Not ckbShowHI.Checked And Not ckbShowNH.Checked Then
                txtPreview.Text = "Select at least one of the available hearing types (NH, CI, HI) to display subjects!"
                lblInfoBottom.Text = "No hearing type (NH, CI, HI) selected."
                lblInfoBottom.BackColor = Color.Transparent
            Else
                txtPreview.Text = "No matches found!"
            End If
            txtPreview.ForeColor = Color.Red
            lblCurrentCell.Text = ""
        End If

    End Sub

    Private Sub InfoBottomText(Optional bUpdating As Boolean = False)

        ' update bottom info text
        ' Count selected entries
        If bUpdating Then
            ' throw out message if sub received info that elements are being updated
            lblInfoBottom.Text = "Updating..."
            lblInfoBottom.BackColor = Color.Transparent
        Else
            Dim iLines(dgvAllSubjects.RowCount) As Integer
            Dim iCount = 0 ' index for iLines array
            For Each cell As DataGridViewCell In dgvAllSubjects.SelectedCells

                Dim bFound As Boolean = False
                ' make sure that no value will be saved twice
                For Each iValue In iLines
                    If cell.RowIndex + 1 = iValue Then
                        ' value already saved in array, don't do anything, exit for loop
                        bFound = True
                        Exit For
                    End If
                Next
                If Not bFound Then
                    ' value not found in array, add value to array
                    iLines(iCount) = cell.RowIndex + 1
                    iCount += 1
                End If
            Next

            If Not ckbShowCI.Checked And Not ckbShowHI.Checked And Not ckbShowNH.Checked Then
                lblInfoBottom.Text = "Select at least one of the available hearing types (NH, CI, HI) to display subjects!"
                lblInfoBottom.BackColor = Color.Transparent
            ElseIf dgvAllSubjects.RowCount = 0 Then
                lblInfoBottom.Text = "No matches found!"
                lblInfoBottom.BackColor = Color.Transparent
            ElseIf iCount > 0 Then
                lblInfoBottom.Text = "Number of Subjects: " & dgvAllSubjects.RowCount.ToString & _
                    "  --  Selected Subjects: " & TStr(iCount)
                lblInfoBottom.BackColor = Color.Transparent
            Else
                lblInfoBottom.Text = "Number of Subjects: " & dgvAllSubjects.RowCount.ToString
                lblInfoBottom.BackColor = Color.Transparent
            End If
        End If

    End Sub

    ' Event handlers for elements at main form

    Private Sub frmMain_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd

        If Me.WindowState <> FormWindowState.Minimized Then
            ' Save main form boundary to grectMain (ini file will later be updated from grectMain)
            grectMain.Left = Me.Left
            grectMain.Top = Me.Top
            grectMain.Height = Me.Height
            grectMain.Width = Me.Width
        End If

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        CheckForUpdates(False)
    End Sub

    Private Sub CheckForUpdates(Optional bSuppressMsg As Boolean = False)

        Dim s As String = ""
        Dim sMsgNotExisting As String
        Dim ffile As String
        Dim NewFile As String
        Dim iServerVersionPart As Integer

        Dim UpdatePossible As Boolean
        Dim sUpdateVersionNumber As String = ""

        Dim sTempServerNumber As String = ""
        Dim sServerVersion As String
        Dim iPeriodPos As Integer
        Dim i As Integer

        Dim cmd As SQLiteCommand
        Dim lCon As SQLiteConnection
        Dim myRead As SQLiteDataReader

        Dim lreader1 As System.IO.StreamReader

        UpdatePossible = False
        iServerVersionPart = 0

        ' set form busy
        SetUIBusy()
        Application.DoEvents()

        ' get path from temp directory and create filename

        NewFile = System.IO.Path.GetTempPath & My.Application.Info.Title & "_history_" & DateTime.Now.ToString("yyyyMMdd_HHmmss") & ".txt"

        ' check if database exists
        If Not My.Computer.FileSystem.FileExists(DbFile) Then
            s = "Database file: " & DbFile.ToString & " is not existing or not available."
            GoTo skipQuery
        End If

        ' get path for updater from database
        lCon = New SQLiteConnection
        lCon.ConnectionString = "Data Source=" & DbFile & ";"
        lCon.Open()

        cmd = lCon.CreateCommand
        cmd.CommandText = "SELECT value FROM preferences WHERE key = 'dirupdatesoftware'"

        Try
            myRead = cmd.ExecuteReader
        Catch
            s = cmd.CommandText
            lCon.Close()
            GoTo skipQuery
        End Try

        While myRead.Read
            ' read directory of update software
            gDirUpdateSoftware = myRead(0)
        End While
        myRead.Close()
        cmd.Dispose()
        lCon.Close()

        ' close files
        FileClose(1)

        ' copy update file from server to local directory

        Try
            IO.File.Copy(gDirUpdateSoftware & "\history.txt", NewFile)
        Catch
            s = "History file could not be copied from:" & vbCrLf & gDirUpdateSoftware & "\history.txt"
            GoTo skipQuery
        End Try

        ' check if history file has been found
        If Dir(NewFile, FileAttribute.Normal) = "" Or Len(NewFile) = 0 Then
            s = "History File could not be downloaded. Check for Updates could not succeed."
            GoTo skipQuery
        End If

        ' history has to be analysed

        ' open history file and find version by searching for "*** v" token until next "*** v" token or end of file
        ' store version number in variable sUpdateVersionNumber
        ' store changes in variable sUpdateVersionChanges

        lreader1 = New System.IO.StreamReader(NewFile)
        Dim bEnterLines As Boolean = False
        Dim sUpdateVersionChanges As String = ""
        Dim iLinesLoaded As Integer = 0
        ffile = ""
        Do
            ffile = lreader1.ReadLine
            If IsNothing(ffile) Then
                ' end of file reached
                Exit Do
            Else
                If bEnterLines Then
                    If ffile.StartsWith("*** v") Then
                        ' next version token found, end of changes reached
                        Exit Do
                    Else
                        ' load changes until end of changes reached
                        sUpdateVersionChanges &= vbCrLf & ffile
                        iLinesLoaded += 1
                        If iLinesLoaded = 20 Then
                            sUpdateVersionChanges &= vbCrLf & "..."
                            Exit Do
                        End If
                    End If
                Else
                    ' search for version token
                    If ffile.StartsWith("*** v") Then
                        ' version token found, start loading changes
                        Console.WriteLine(ffile)
                        sUpdateVersionNumber = RTrim(ffile).Remove(0, 5)
                        bEnterLines = True
                    End If
                End If
            End If
        Loop
        lreader1.Close()

        ' delete content of "NewFile" file

        My.Computer.FileSystem.DeleteFile(NewFile)

        If sUpdateVersionNumber = "" Then
            s = "No version number found"
            GoTo skipQuery
        End If

        ' now check if server file is actually newer

        ' copy version number from complete string   

        ' if it has more than one line or a comment at the end of the line, reduce string
        iPeriodPos = InStr(sUpdateVersionNumber, " ")
        If iPeriodPos > 0 Then
            sTempServerNumber = sUpdateVersionNumber.Remove(iPeriodPos - 1)
            Console.WriteLine("mypos " & iPeriodPos & vbCrLf & "1 " & sTempServerNumber)
        Else
            sTempServerNumber = sUpdateVersionNumber
        End If

        sServerVersion = sTempServerNumber ' save version number of server file
        sMsgNotExisting = " /SILENT /LaunchApp=True"

        i = 0
        Do

            ' get period position
            Dim ipos As Integer = 0
            ipos = InStr(sTempServerNumber, ".")

            If ipos <> 0 Then
                iServerVersionPart = Val(sTempServerNumber.Remove(ipos - 1))
            Else
                ' no period. copy complete value
                iServerVersionPart = Val(sTempServerNumber)
            End If

            ' leave update if any error occured
            If Not IsNumeric(Split(sTempServerNumber, ".")(0)) Then
                s = "Version number could not be established!"
                GoTo skipQuery
            End If

            ' compare numbers

            ' compare major version number
            Select Case i
                Case 0
                    ' MAJOR version number
                    Console.WriteLine("Server Major: " & iServerVersionPart)
                    If iServerVersionPart < My.Application.Info.Version.Major Then
                        ' this case cannot occur, update not possible
                        GoTo nextversion
                    ElseIf iServerVersionPart > My.Application.Info.Version.Major Then
                        ' higher byte than required mentioned --> force update and activate message box
                        sMsgNotExisting = ""
                        UpdatePossible = True
                    End If
                    ' both bytes equal, continue checking
                Case 1
                    ' MINOR version number
                    Console.WriteLine("Server Minor: " & iServerVersionPart)
                    If iServerVersionPart < My.Application.Info.Version.Minor Then
                        ' this case cannot occur, update not possible
                        GoTo nextversion
                    ElseIf iServerVersionPart > My.Application.Info.Version.Minor Then
                        ' higher byte than required mentioned --> force update
                        UpdatePossible = True
                    End If
                    ' both bytes equal, continue checking
                Case 2
                    ' BUILD version number
                    Console.WriteLine("Server Build: " & iServerVersionPart)
                    If iServerVersionPart < My.Application.Info.Version.Build Then
                        ' this case cannot occur, update not possible
                        GoTo nextversion
                    ElseIf iServerVersionPart > My.Application.Info.Version.Build Then
                        ' higher byte than required mentioned --> force update
                        UpdatePossible = True
                    End If
                    ' both bytes equal, continue checking
                Case 3
                    ' REVISION version number
                    Console.WriteLine("Server Revision: " & iServerVersionPart)
                    If iServerVersionPart < My.Application.Info.Version.Revision Then
                        ' this case cannot occur, update not possible
                        GoTo nextversion
                    ElseIf iServerVersionPart > My.Application.Info.Version.Revision Then
                        ' higher byte than required mentioned --> force update
                        UpdatePossible = True
                    End If
                    ' both bytes equal, continue checking
            End Select

            If UpdatePossible Or ipos = 0 Then
                Exit Do
            Else
                sTempServerNumber = sTempServerNumber.Remove(0, ipos)
                i += 1
                If i > 3 Then Exit Do
            End If

        Loop

nextversion:

        Application.DoEvents()

        If Not UpdatePossible Then

            If Not bSuppressMsg Then    ' Suppress Message (for automatic / background querys)

                MsgBox("Your version is up-to-date!" & vbCrLf & vbCrLf & _
                        "Current Version: v" & My.Application.Info.Version.Major & _
                        "." & My.Application.Info.Version.Minor & "." & _
                        My.Application.Info.Version.Build & "." & _
                        My.Application.Info.Version.Revision, _
                        MsgBoxStyle.Information)

            End If

        Else
            If MsgBox("A new version is available:" & vbCrLf & vbCrLf & _
                   "Current Version: " & vbTab & "v" & My.Application.Info.Version.Major & "." & _
                        My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & _
                        "." & My.Application.Info.Version.Revision & vbCrLf & _
                   "Update Server: " & vbTab & "v" & sUpdateVersionNumber & vbCrLf & _
                   "(" & gDirUpdateSoftware & ")" & vbCrLf & vbCrLf & _
                   "Do you want to update " & My.Application.Info.Title & "?" & vbCrLf & vbCrLf & _
                   "The application will be closed if you click YES!" & vbCrLf & vbCrLf & _
                   "Last changes: " & sUpdateVersionChanges, _
                   MsgBoxStyle.YesNo Or MsgBoxStyle.Information, My.Application.Info.Title & " Update") _
                   = MsgBoxResult.Yes Then

                ' check if filename has 2 or 3 dots
                Dim j As Integer = -1
                Dim mycount As Integer = 0

                Do
                    j = sServerVersion.IndexOf(".", j + 1, StringComparison.CurrentCulture)
                    If j >= 0 Then
                        mycount += 1
                    End If
                Loop While j >= 0

                ' build name of setup file
                Dim sFilename As String = ""
                If mycount = 2 Then
                    sFilename = My.Application.Info.Title & "_setup_" & sServerVersion & ".0.exe"
                ElseIf mycount = 3 Then
                    sFilename = My.Application.Info.Title & "_setup_" & sServerVersion & ".exe"
                End If

                Debug.Print(sFilename)

                ' copy setup file from update server to local temp directory
                ' and *overwrite existing file* (overwrite = True)
                Try
                    IO.File.Copy(gDirUpdateSoftware & "\" & sFilename, _
                                 Environment.GetEnvironmentVariable("Temp") & "\" & sFilename, True)
                    Application.DoEvents()
                    Shell(Environment.GetEnvironmentVariable("Temp") & "\" & sFilename & sMsgNotExisting, AppWinStyle.MinimizedFocus, False, -1)
                    Application.DoEvents()
                    End ' close orig application
                Catch
                    s = "Setup file " & sFilename & " could not be copied/opened."
                    GoTo skipQuery
                End Try

            End If ' resultmsgbox

        End If 'UpdatePossible

        ' set form ready
        SetUIReady("")
        Exit Sub

skipQuery:
        ' create error message and show it
        If Not bSuppressMsg Then    ' Suppress Message (for automatic / background querys)

            MsgBox("Error when checking for updates:" & vbCrLf & vbCrLf & _
                   s & vbCrLf & vbCrLf & _
                   "Please check your connection to the update server" & vbCrLf & _
                   gDirUpdateSoftware & vbCrLf & vbCrLf & _
                   "Current version number: v" & _
                    My.Application.Info.Version.Major & _
                    "." & My.Application.Info.Version.Minor & "." & _
                    My.Application.Info.Version.Build & "." & _
                    My.Application.Info.Version.Revision & vbCrLf, _
                    MsgBoxStyle.Critical, My.Application.Info.Title & " - Check for Updates")

        End If

        ' set form ready
        SetUIReady("")

    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As System.EventArgs) Handles txtSearch.TextChanged
        If bInitialzed Then
            Timer2.Stop()
            If AutoSearchTimer.Value > 0 Then Timer2.Start()
        End If
    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()

        If AutoSearchTimer.Value > 0 Then

            ' make form busy
            SetUIBusy()

            ' search for content of textbox
            If RefreshData(False, -1) <> "" Then
                MsgBox("Error when refreshing data!", MsgBoxStyle.Critical, "Find in Subjects")
            End If

            With dgvAllSubjects
                If .RowCount > 0 And .ColumnCount > 0 Then
                    .CurrentCell = .Item(1, 0)
                End If
            End With

            ' make form ready
            SetUIReady("")

            ' set focus to search textbox
            txtSearch.Select()

        End If

    End Sub

    Private Sub AutoSearchTimer_ValueChanged(sender As Object, e As System.EventArgs) Handles AutoSearchTimer.ValueChanged
        If AutoSearchTimer.Value > 0 Then
            Timer2.Interval = Convert.ToInt32(AutoSearchTimer.Value)
        End If
    End Sub

    Private Sub cmbOptionsBrowse_Click(sender As Object, e As System.EventArgs) Handles cmbOptionsBrowse.Click
        'Open Explorer in Options File
        Dim m_dir As String = Strings.Left(txtOptionsFile.Text, Len(txtOptionsFile.Text) - Len("Subjects.ini"))

        If Not My.Computer.FileSystem.DirectoryExists(m_dir) Then
            ' show message box if target dir is not existing
            MsgBox("The following directory is not existing: " & vbCrLf & txtOptionsFile.Text, _
                   MsgBoxStyle.Exclamation, "Show Options File in Explorer")
        Else
            Shell("explorer " & m_dir, AppWinStyle.NormalFocus, False, -1)
        End If
    End Sub

    Private Sub txtSQLCommands_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSQLCommands.KeyDown

        Select Case e.KeyCode

            Case Keys.A
                If e.Control Then
                    ' Ctrl+A pressed
                    txtSQLCommands.SelectAll()
                End If

        End Select

    End Sub

    Public Function GetNextFreeId(szType As String) As Integer

        Dim My_Free_ID As Boolean = False
        Dim iCount As Integer
        iCount = 0

        Dim con As New SQLiteConnection
        con.ConnectionString = "Data Source=" & DbFile & ";"
        con.Open()

        Dim cmd As SQLiteCommand
        cmd = con.CreateCommand

        While My_Free_ID = False

            iCount += 1
            My_Free_ID = True

            Dim myds As SQLiteDataReader

            Select Case szType
                Case "NH", "CI", "HI"
                    cmd.CommandText = "SELECT typeid FROM subjects WHERE type = '" & szType & "' and typeid = " & TStr(iCount) & ";"
                Case "p" ' phoneticsID
                    iCount = Math.Max(iCount, 438)  ' do not use ID from 001 to 437 (not used and reserved!)
                    cmd.CommandText = "SELECT phoneticsid FROM subjects WHERE phoneticsid LIKE '%p" & iCount.ToString("000") & "%';"
            End Select

            Try
                myds = cmd.ExecuteReader
                While myds.Read
                    ' ID already in use
                    My_Free_ID = False
                End While
                myds.Close()
            Catch
                ' query was invalid for some reason
                con.Close()
                Return 0
            End Try

        End While

        ' if code reaches this point there must be a free ID
        cmd.Dispose()
        con.Close()
        Return iCount

    End Function

End Class

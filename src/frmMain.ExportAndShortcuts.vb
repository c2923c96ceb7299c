' Handles the main form's export commands, keyboard shortcuts, device reordering and folder
' browsing. Most actions wrap their work between SetUIBusy and SetUIReady, and any action that
' changes what the grids show ends by calling RefreshData(False, -1) and turning a non-empty
' returned string into a message box. Database work opens a new SQLiteConnection on DbFile for
' each action and closes it before the refresh. Reordering devices passes a table name and two
' dbid values taken from column 0 of a grid to ChangeDevicesOrder, which swaps their sortid
' values.
Option Explicit On
Option Infer Off

Imports System.Data.SQLite
Imports System.IO

Partial Public Class frmMain

#Region " Export "

    ''' <summary>
    ''' Exports the subjects list either as CSV or as a byte copy of the database file; the chosen
    ''' extension decides which. A cancelled dialog only restores the UI and nothing is written.
    ''' </summary>
    Private Sub ExportDatabaseTodb3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDatabaseTodb3ToolStripMenuItem.Click

        'File dialog for selecting database
        Dim myFileDialog As SaveFileDialog = New SaveFileDialog

        'Path and file name
        myFileDialog.FileName = Path.GetFileNameWithoutExtension(DbFile) & "_" & DateAndTime.Now.Date.ToString("yyyyMMdd")
        myFileDialog.Title = "Export Database To..."

        'Filter	
        myFileDialog.Filter = "SQLite Database (*.db3)|*.db3|SQLite Database (*.db)|*.db|Comma-Separated Values (*.csv)|*.csv|All Files (*.*)|*.*"
        myFileDialog.DefaultExt = ".db3"
        myFileDialog.FilterIndex = 1
        ' The dialog itself asks before replacing an existing file, which is why the copy below
        ' may overwrite without asking again.
        myFileDialog.OverwritePrompt = True
        myFileDialog.SupportMultiDottedExtensions = True

        Dim shDialogResult As DialogResult

        'Show dialog and save result in  shDlgResult
        shDialogResult = myFileDialog.ShowDialog()

        ' Any result other than OK, such as Cancel or closing the dialog, skips the export.
        If shDialogResult <> Windows.Forms.DialogResult.OK Then

            SetUIReady("")

        Else

            Dim sPath As String = myFileDialog.FileName

            SetUIBusy()

            ' Only the last four characters are compared, lower-cased, so "OUT.CSV" takes the CSV
            ' path, while ".db", ".db3" and any other extension, including one picked under All
            ' Files, get a copy of the database file.
            If LCase(Strings.Right(myFileDialog.FileName, 4)) = ".csv" Then

                Dim myCSVParser2 As New CSVParser

                ' Writes the rows and columns of dgvAllSubjects rather than the database tables,
                ' so the CSV reflects whatever the grid currently shows. A non-empty return value
                ' signals failure.
                Dim sError As String = myCSVParser2.WriteDGV(sPath, Me.dgvAllSubjects, Nothing)

                ' Len returns a number that VB treats as True when it is not zero, so any error
                ' text at all triggers the message. The error text itself is not shown here.
                If Len(sError) Then MsgBox("Error when exporting database to: " & sPath, MsgBoxStyle.Critical, "Export Database")

            Else
                Try
                    'Copy database file with new file name to destination
                    My.Computer.FileSystem.CopyFile(Me.DbFile, myFileDialog.FileName, True)
                Catch
                    MsgBox("Error when exporting database to: " & sPath, MsgBoxStyle.Critical, "Export Database")
                End Try
            End If

            ' Both export branches fall through to this single SetUIReady, so the UI is released
            ' whether or not the export failed.
            SetUIReady("")

        End If

    End Sub


    ''' <summary>
    ''' Asks for a target .m file and has CSVParser.WriteM write the MATLAB structure script there.
    ''' Unlike the database export, the UI is marked busy before the dialog opens, so every exit
    ''' path must call SetUIReady.
    ''' </summary>
    Private Sub CreateMATLABStructureScriptMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateMATLABStructureScriptMenuItem.Click

        SetUIBusy()
        Dim myCSVParser As CSVParser

        'File dialog for selecting database
        Dim myFileDialog As SaveFileDialog = New SaveFileDialog
        Dim shDialogResult As DialogResult

        'Path and file name
        myFileDialog.FileName = Path.GetFileNameWithoutExtension(DbFile) & "_Data.m"
        'Starting folder
        myFileDialog.InitialDirectory = Path.GetDirectoryName(DbFile)
        myFileDialog.Title = "Create MATLAB structure script..."

        'Filter	
        myFileDialog.Filter = "M-file (*.m)|*.m|All Files (*.*)|*.*"
        myFileDialog.DefaultExt = ".m"
        myFileDialog.FilterIndex = 1
        myFileDialog.OverwritePrompt = True
        myFileDialog.SupportMultiDottedExtensions = True

        'Show dialog and save result in  shDlgResult
        shDialogResult = myFileDialog.ShowDialog()

        ' The early Exit Sub needs its own SetUIReady, because the busy state was set before the
        ' dialog.
        If shDialogResult <> Windows.Forms.DialogResult.OK Then

            SetUIReady("")
            Exit Sub

        End If

        Dim sPath As String = myFileDialog.FileName
        Dim sError As String

        myCSVParser = New CSVParser
        ' Only the path is passed, with Nothing as the second argument. The returned string is
        ' empty on success and otherwise holds error text that is appended to the message below.
        sError = myCSVParser.WriteM(sPath, Nothing)

        If Len(sError) Then MsgBox("Error when creating MATLAB structure to: " & sPath & vbCrLf & vbCrLf & sError, MsgBoxStyle.Critical, "Create MATLAB structure")

        SetUIReady("")

    End Sub

#End Region

#Region " Shortcuts "

    ''' <summary>
    ''' Keyboard shortcuts for the subjects grid. Keys with Ctrl combinations check e.Control, so a
    ''' plain F, E, C, + or - does nothing here. Delete only acts while admin mode is ticked.
    ''' </summary>
    Private Sub dgvAllSubjects_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvAllSubjects.KeyDown

        Dim sError As String

        Select Case (e.KeyCode)

            Case Keys.F2

                EditSubject()

            Case Keys.Delete

                If ckbAdminMode.Checked = True Then ButtonDeleteSubject()

            Case Keys.F

                If e.Control = True Then
                    txtSearch.Focus()
                    txtSearch.SelectAll()
                End If

            Case Keys.E

                If e.Control = True Then
                    ShowInExplorer(False)
                End If

            Case Keys.C

                If e.Control = True Then
                    ' Reuses the menu handler, passing this key event's sender and arguments
                    ' through as the EventArgs parameter.
                    CopyToClipboardToolStripMenuItem1_Click(sender, e)
                End If

            Case Keys.Add

                If e.Control = True Then

                    ' Raises the font by 0.75 points from the grid's current size, for example 9
                    ' becomes 9.75. The grid is then refreshed.
                    gsFontSize = Me.dgvAllSubjects.Font.Size + CSng(Val(0.75))

                    SetUIBusy()

                    sError = RefreshData(False, -1)
                    If sError <> "" Then MsgBox("Error when refreshing data!", MsgBoxStyle.Critical, "Refresh")

                    SetUIReady("")

                End If

            Case Keys.Subtract

                If e.Control = True Then

                    ' Shrinks by 0.75 points but never below 3. For example 3.5 - 0.75 = 2.75,
                    ' which Math.Max lifts to 3.0, so repeated presses stop at 3.
                    gsFontSize = Math.Max(Me.dgvAllSubjects.Font.Size - CSng(Val(0.75)), 3.0F)

                    SetUIBusy()

                    sError = RefreshData(False, -1)
                    If sError <> "" Then MsgBox("Error when refreshing data!", MsgBoxStyle.Critical, "Refresh")

                    SetUIReady("")

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Copies the selected cells of dgvAllSubjects to the clipboard. The include-headers checkbox
    ''' decides whether header text is always added or left to the grid's automatic header rule.
    ''' </summary>
    Private Sub CopyToClipboardToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem1.Click

        Dim dgv As DataGridView = Me.dgvAllSubjects

        Console.WriteLine(dgv.GetCellCount(DataGridViewElementStates.Selected))

        If ckbIncludeHeadersInClipboard.Checked = True Then
            dgv.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Else
            dgv.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithAutoHeaderText
        End If

        Try
            ' GetClipboardContent builds the data from the current selection. SetDataObject can
            ' throw ExternalException when the clipboard is held by another process, and that case
            ' is reported instead of crashing.
            Clipboard.SetDataObject(dgv.GetClipboardContent())
        Catch ex As System.Runtime.InteropServices.ExternalException
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Copy to clipboard error")
        End Try

        dgv = Nothing


    End Sub

    Private Sub RefreshDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshDataToolStripMenuItem.Click

        SetUIBusy()

        ' The returned string is shown as an SQL error when it is not empty, and it is also passed
        ' on to SetUIReady.
        Dim szResult As String = RefreshData(False, -1)
        If szResult <> "" Then MsgBox(szResult, MsgBoxStyle.Critical, "SQL Error")

        SetUIReady(szResult)

    End Sub

    ''' <summary>
    ''' Moves the current hearing aid one place up by swapping its sortid with the row above. Guards
    ''' stop on an empty grid, on the first row (silently), and on more than one selected row.
    ''' </summary>
    Private Sub btnHAArrowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHAArrowUp.Click

        Dim lID1, lID2 As Integer
        Dim lSelected As Integer

        With dgvHearingAids

            If .RowCount < 1 Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
                Exit Sub
            End If

            If .CurrentRow.Index = 0 Then Exit Sub

            If .SelectedRows.Count > 1 Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Move device")
                Exit Sub
            End If

            ' With the current row at index 3, lSelected is 2. Column 0 of rows 3 and 2 supplies
            ' the two dbid values to swap.
            lSelected = .CurrentRow.Index - 1

            lID1 = CInt(.Item(0, .CurrentRow.Index).Value.ToString)
            lID2 = CInt(.Item(0, lSelected).Value.ToString)

            ' ChangeDevicesOrder also refreshes the data, so the reselection below runs against
            ' the reloaded grid and assumes the moved device now sits at lSelected.
            ChangeDevicesOrder("hearingaids", lID1, lID2)

            ' Setting CurrentCell to column 1 of the target row keeps the moved device focused, so
            ' repeated clicks keep moving the same device.
            .CurrentCell = .Item(1, lSelected)
            .Rows(lSelected).Selected = True

        End With

    End Sub

    ''' <summary>
    ''' Mirror of the up handler. The last row is the silent stop, and lSelected is the row below,
    ''' for example current row 3 swaps with row 4.
    ''' </summary>
    Private Sub btnHAArrowDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHAArrowDown.Click

        Dim lID1, lID2 As Integer
        Dim lSelected As Integer

        With dgvHearingAids

            If .RowCount < 1 Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
                Exit Sub
            End If

            If .CurrentRow.Index = .RowCount - 1 Then Exit Sub

            If .SelectedRows.Count > 1 Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Move device")
                Exit Sub
            End If

            lSelected = .CurrentRow.Index + 1

            lID1 = CInt(.Item(0, .CurrentRow.Index).Value.ToString)
            lID2 = CInt(.Item(0, lSelected).Value.ToString)

            ChangeDevicesOrder("hearingaids", lID1, lID2)

            .CurrentCell = .Item(1, lSelected)
            .Rows(lSelected).Selected = True

        End With

    End Sub

    ''' <summary>
    ''' Same up move as for hearing aids, but the sortid swap is done in the "implants" table for
    ''' rows of dgvCochlearImplants.
    ''' </summary>
    Private Sub btnCIArrowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCIArrowUp.Click

        Dim lID1, lID2 As Integer
        Dim lSelected As Integer

        With dgvCochlearImplants

            If .RowCount < 1 Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
                Exit Sub
            End If

            If .CurrentRow.Index = 0 Then Exit Sub

            If .SelectedRows.Count > 1 Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Move device")
                Exit Sub
            End If

            lSelected = .CurrentRow.Index - 1

            lID1 = CInt(.Item(0, .CurrentRow.Index).Value.ToString)
            lID2 = CInt(.Item(0, lSelected).Value.ToString)

            ChangeDevicesOrder("implants", lID1, lID2)

            .CurrentCell = .Item(1, lSelected)
            .Rows(lSelected).Selected = True

        End With

    End Sub

    ''' <summary>
    ''' Down move for implants. A current row equal to RowCount - 1 is already at the bottom, so
    ''' nothing is swapped.
    ''' </summary>
    Private Sub btnCIArrowDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCIArrowDown.Click

        Dim lID1, lID2 As Integer
        Dim lSelected As Integer

        With dgvCochlearImplants

            If .RowCount < 1 Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
                Exit Sub
            End If

            If .CurrentRow.Index = .RowCount - 1 Then Exit Sub

            If .SelectedRows.Count > 1 Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Move device")
                Exit Sub
            End If

            lSelected = .CurrentRow.Index + 1

            lID1 = CInt(.Item(0, .CurrentRow.Index).Value.ToString)
            lID2 = CInt(.Item(0, lSelected).Value.ToString)

            ChangeDevicesOrder("implants", lID1, lID2)

            .CurrentCell = .Item(1, lSelected)
            .Rows(lSelected).Selected = True

        End With
    End Sub

    ''' <summary>
    ''' Up move for CI processors, which swaps sortid values in the "processors" table.
    ''' </summary>
    Private Sub btnCIProcessorArrowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCIProcessorArrowUp.Click

        Dim lID1, lID2 As Integer
        Dim lSelected As Integer

        With dgvCIProcessors

            If .RowCount < 1 Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
                Exit Sub
            End If

            If .CurrentRow.Index = 0 Then Exit Sub

            If .SelectedRows.Count > 1 Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Move device")
                Exit Sub
            End If

            lSelected = .CurrentRow.Index - 1

            lID1 = CInt(.Item(0, .CurrentRow.Index).Value.ToString)
            lID2 = CInt(.Item(0, lSelected).Value.ToString)

            ChangeDevicesOrder("processors", lID1, lID2)

            .CurrentCell = .Item(1, lSelected)
            .Rows(lSelected).Selected = True

        End With
    End Sub

    ''' <summary>
    ''' Down move for CI processors, mirroring the implant and hearing aid versions.
    ''' </summary>
    Private Sub btnCIProcessorArrowDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCIProcessorArrowDown.Click

        Dim lID1, lID2 As Integer
        Dim lSelected As Integer

        With dgvCIProcessors

            If .RowCount < 1 Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
                Exit Sub
            End If

            If .CurrentRow.Index = .RowCount - 1 Then Exit Sub

            If .SelectedRows.Count > 1 Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Move device")
                Exit Sub
            End If

            lSelected = .CurrentRow.Index + 1

            lID1 = CInt(.Item(0, .CurrentRow.Index).Value.ToString)
            lID2 = CInt(.Item(0, lSelected).Value.ToString)

            ChangeDevicesOrder("processors", lID1, lID2)

            .CurrentCell = .Item(1, lSelected)
            .Rows(lSelected).Selected = True

        End With
    End Sub

    ''' <summary>
    ''' Swaps the sortid values of two rows in the table named by szDeviceType, then reloads the
    ''' grids. The name is placed directly into the SQL text, so it must be an exact table name.
    ''' Callers here pass "hearingaids", "implants" or "processors".
    ''' </summary>
    Private Sub ChangeDevicesOrder(ByVal szDeviceType As String, ByVal lID1 As Int32, ByVal lID2 As Int32)

        Dim myCommand As SQLiteCommand
        Dim myReader As SQLiteDataReader
        Dim lSortID1, lSortID2 As Int32
        Dim sError As String

        Dim myConnection As New SQLiteConnection

        myConnection.ConnectionString = "Data Source=" & DbFile & ";"
        myConnection.Open()

        myCommand = myConnection.CreateCommand

        With myCommand
            ' Reads the first row's sortid. If several rows matched, the loop keeps the last
            ' value. If none matched, lSortID1 stays at its default of 0.
            .CommandText = "SELECT sortid FROM " & szDeviceType & " WHERE dbid = " & TStr(lID1) & ";"
        End With

        ' The reader must be closed before the same command is reused, since the connection allows
        ' only one open reader.
        myReader = myCommand.ExecuteReader()

        While myReader.Read()

            lSortID1 = CInt(myReader.Item(0).ToString)

        End While

        'SQL Reader schliessen
        myReader.Close()

        With myCommand
            .CommandText = "SELECT sortid FROM " & szDeviceType & " WHERE dbid = " & TStr(lID2) & ";"
        End With

        myReader = myCommand.ExecuteReader()

        While myReader.Read()

            lSortID2 = CInt(myReader.Item(0).ToString)

        End While

        'SQL Reader schliessen
        myReader.Close()

        With myCommand
            ' Example: dbid 7 has sortid 40 and dbid 9 has sortid 30. After the two updates, 7 has
            ' 30 and 9 has 40, so the two rows trade places in any listing sorted by sortid.
            .CommandText = "UPDATE " & szDeviceType & " SET sortid = " & TStr(lSortID2) & " WHERE dbid = " & TStr(lID1)
        End With

        myCommand.ExecuteNonQuery()

        With myCommand
            .CommandText = "UPDATE " & szDeviceType & " SET sortid = " & TStr(lSortID1) & " WHERE dbid = " & TStr(lID2)
        End With

        myCommand.ExecuteNonQuery()

        ' The connection is closed before RefreshData runs, so the refresh reads the already
        ' updated table.
        myCommand.Dispose()
        myConnection.Close()

        sError = RefreshData(False, -1)
        If sError <> "" Then MsgBox(sError, MsgBoxStyle.Critical, "SQL Error")

    End Sub

    ''' <summary>
    ''' Ticking or unticking the checkbox reloads the data. The result string is ignored here, so
    ''' refresh errors are not reported.
    ''' </summary>
    Private Sub ckbShowSortIDs_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckbShowSortIDs.CheckedChanged

        RefreshData(False, -1)

    End Sub

    Private Sub btnReleaseDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReleaseDatabase.Click

        Dim myConnection As New SQLiteConnection
        myConnection.Close()

    End Sub

    ''' <summary>
    ''' In admin mode, Delete removes the selected hearing aid. Outside admin mode the key is
    ''' ignored.
    ''' </summary>
    Private Sub dgvHearingAids_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvHearingAids.KeyDown

        Select Case (e.KeyCode)

            Case Keys.Delete

                If ckbAdminMode.Checked = True Then DeleteHearingAid()

        End Select

    End Sub

    ''' <summary>
    ''' In admin mode, Delete removes the selected cochlear implant.
    ''' </summary>
    Private Sub dgvCochlearImplants_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvCochlearImplants.KeyDown

        Select Case (e.KeyCode)

            Case Keys.Delete

                If ckbAdminMode.Checked = True Then DeleteCochlearImplant()

        End Select

    End Sub

    ''' <summary>
    ''' In admin mode, Delete removes the selected CI processor.
    ''' </summary>
    Private Sub dgvCIProcessors_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvCIProcessors.KeyDown

        Select Case (e.KeyCode)

            Case Keys.Delete

                If ckbAdminMode.Checked = True Then DeleteCIProcessor()

        End Select

    End Sub

    ''' <summary>
    ''' Escape clears the search box and reloads, which shows the unfiltered list again. Ctrl+A
    ''' selects the whole search text.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown

        Dim sError As String

        Select Case (e.KeyCode)

            Case Keys.Escape

                'Reset search item
                txtSearch.Text = ""
                SetUIBusy()
                sError = RefreshData(False, -1)
                If sError <> "" Then MsgBox("Error when refreshing data!", MsgBoxStyle.Critical, "Find in Subjects")
                SetUIReady("")
                ' Focus goes back to the search box after the refresh, so the user can type a new
                ' term straight away.
                txtSearch.Select()

            Case Keys.A

                'Select all
                If e.Control = True Then
                    txtSearch.SelectAll()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Runs the search by reloading the data, then selects the search text so the next typed term
    ''' replaces it.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Dim sError As String

        SetUIBusy()
        sError = RefreshData(False, -1)
        If sError <> "" Then MsgBox("Error when refreshing data!", MsgBoxStyle.Critical, "Find in Subjects")
        SetUIReady("")
        txtSearch.Select()
        txtSearch.SelectAll()

    End Sub

    ''' <summary>
    ''' Same step as Ctrl+Add in the grid: the current grid font size plus 0.75 points, followed by
    ''' a refresh.
    ''' </summary>
    Private Sub btnFontPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontPlus.Click

        Dim sError As String

        gsFontSize = Me.dgvAllSubjects.Font.Size + CSng(Val(0.75))

        SetUIBusy()

        sError = RefreshData(False, -1)
        If sError <> "" Then MsgBox("Error when refreshing data!", MsgBoxStyle.Critical, "Refresh")

        SetUIReady("")

    End Sub

    ''' <summary>
    ''' Same step as Ctrl+Subtract: 0.75 points smaller, never below 3.0.
    ''' </summary>
    Private Sub btnFontMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontMinus.Click

        Dim sError As String

        gsFontSize = Math.Max(Me.dgvAllSubjects.Font.Size - CSng(Val(0.75)), 3.0F)

        SetUIBusy()

        sError = RefreshData(False, -1)
        If sError <> "" Then MsgBox("Error when refreshing data!", MsgBoxStyle.Critical, "Refresh")

        SetUIReady("")

    End Sub

    ''' <summary>
    ''' Ctrl+A selects all text in the database path box.
    ''' </summary>
    Private Sub txtDatabase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDatabase.KeyDown

        Select Case (e.KeyCode)

            Case Keys.A

                'Select all
                If e.Control = True Then
                    txtDatabase.SelectAll()
                End If

        End Select


    End Sub

    ''' <summary>
    ''' Ctrl+A selects all text in the CSV separator box.
    ''' </summary>
    Private Sub txtCSVSeparator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCSVSeparator.KeyDown

        Select Case (e.KeyCode)

            Case Keys.A

                'Select all
                If e.Control = True Then
                    txtCSVSeparator.SelectAll()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Ctrl+A selects all text in the CSV quote box.
    ''' </summary>
    Private Sub txtCSVQuota_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCSVQuota.KeyDown

        Select Case (e.KeyCode)

            Case Keys.A

                'Select all
                If e.Control = True Then
                    txtCSVQuota.SelectAll()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Shows a fixed help text. The keys listed there are the ones the text names, whatever handles
    ''' them.
    ''' </summary>
    Private Sub ShortcutsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShortcutsToolStripMenuItem.Click

        MsgBox("Shortcuts in Subjects main window:" & vbCrLf & _
        "F5" & vbTab & vbTab & "Refresh Database" & vbCrLf & _
        "F2" & vbTab & vbTab & "Edit current Subject" & vbCrLf & _
        "Ctrl+F" & vbTab & vbTab & "Search in Subjects" & vbCrLf & _
        "Ctrl+E" & vbTab & vbTab & "Show current Subject in Explorer" & vbCrLf & _
        "Ctrl+ + (Add)" & vbTab & "Increase Font Size" & vbCrLf & _
        "Ctrl+ - (Subtract)" & vbTab & "Reduce Font Size" & vbCrLf & _
        "F12" & vbTab & vbTab & "Administrator Mode on/off" & vbCrLf & _
        "Del" & vbTab & vbTab & "Delete Subject (Administrator Mode)" & vbCrLf & _
        "Ctrl+Shift+S" & vbTab & "Export Database as .db3/.csv" & vbCrLf & _
        "Ctrl+Shift+M" & vbTab & "Export MATLAB structure" & vbCrLf & _
        "F1" & vbTab & vbTab & "About Subjects" & vbCrLf & _
        "Alt+F4" & vbTab & vbTab & "Exit" & vbCrLf & vbCrLf & vbCrLf & _
        "Shortcuts in Add/Edit Subject window:" & vbCrLf & _
        "Ctrl+S" & vbTab & vbTab & "Save Subject & Close" & vbCrLf & _
        "Esc" & vbTab & vbTab & "Close" & vbCrLf & _
        "F12" & vbTab & vbTab & "Administrator Mode on/off" _
        , MsgBoxStyle.Information, "Shortcuts")

    End Sub

#End Region


    ''' <summary>
    ''' Writes the running application's four version parts into the version table row whose
    ''' description is 'recommended'.
    ''' </summary>
    Private Sub btnSetAppVersionToDBVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetUIBusy()

        Dim myCommand As SQLiteCommand
        Dim myConnection As New SQLiteConnection

        myConnection.ConnectionString = "Data Source=" & DbFile & ";"
        myConnection.Open()
        myCommand = myConnection.CreateCommand

        With myCommand
            .CommandText = "UPDATE version SET major= " & _
            TStr(My.Application.Info.Version.Major) & ", minor = " & _
            TStr(My.Application.Info.Version.Minor) & ", build = " & _
            TStr(My.Application.Info.Version.Build) & ", revision = " & _
            TStr(My.Application.Info.Version.Revision) & " WHERE description = 'recommended'"
        End With
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()
        myConnection.Close()

        SetUIReady("")

    End Sub

    ''' <summary>
    ''' Opens the folders named after each selected subject, not the ID-based folders.
    ''' </summary>
    Private Sub btnShowInExplorerName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowInExplorerName.Click
        ShowInExplorer(False)
    End Sub

    ''' <summary>
    ''' Opens a Windows Explorer window for each selected subject's folder. bID chooses between the
    ''' name-based folder under gszDirMainExperiments and the ID-based folder under
    ''' gszDirMainExperimentsID.
    ''' </summary>
    Private Sub ShowInExplorer(Optional ByVal bID As Boolean = False)

        SetUIBusy()

        Dim sDirMissing As String = ""
        Dim sShowDirectory As String

        With Me.dgvAllSubjects

            'Check if list is empty
            If .RowCount < 1 Then

                MsgBox("No subject selected!", MsgBoxStyle.Critical, "Show in Explorer")
                SetUIReady("")
                Exit Sub

            End If

            'Check if subject selected
            If .CurrentRow.Index < 0 Then

                ' A grid that has rows but no current row would otherwise fail on the path
                ' building below.
                MsgBox("No subject selected!", MsgBoxStyle.Critical, "Show in Explorer")
                SetUIReady("")
                Exit Sub

            End If

            'Select all selected rows
            Dim Cell As DataGridViewCell
            ' Any selected cell promotes its whole row to selected, so a cell selection still
            ' yields the rows looped over below.
            For Each Cell In .SelectedCells
                .Rows(Cell.RowIndex).Selected = True
            Next

            'Go through selected
            Dim row As DataGridViewRow
            For Each row In .SelectedRows
                If bID = False Then

                    ' The folder is built as Type, then the first letter of First Name joined to
                    ' Last Name. Type "Study", first name "Alex" and last name "Lee" give
                    ' "...\Study\ALee".
                    sShowDirectory = gszDirMainExperiments & "\" & .Item("Type", row.Index).Value & "\" & Strings.Left(CStr(.Item("First Name", row.Index).Value), 1) & .Item("Last Name", row.Index).Value

                    'Explorer Postfix
                    If .Item("Explorer Postfix", row.Index).Value <> "" Then
                        ' A non-empty postfix is appended in brackets, for example "ALee (2)".
                        sShowDirectory = sShowDirectory & " (" & .Item("Explorer Postfix", row.Index).Value & ")"
                    End If
                Else

                    ' The ID folder repeats the type as a prefix of the ID, so Type "Study" with
                    ' Type ID 12 gives "...\Study\Study12".
                    sShowDirectory = gszDirMainExperimentsID & "\" & .Item("Type", row.Index).Value & "\" & .Item("Type", row.Index).Value & .Item("Type ID", row.Index).Value

                End If

                'Check if directory exists. If not, create.
                If My.Computer.FileSystem.DirectoryExists(sShowDirectory) = False Then

                    ' With one selected row, a missing folder can be created on request. With
                    ' several rows the folders are only collected, so the user is not asked once
                    ' per row.
                    If .SelectedRows.Count = 1 Then
                        If MsgBox("The directory is not existing yet. Do you want create this folder?" & vbCrLf & vbCrLf & sShowDirectory, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Create folder") = MsgBoxResult.Yes Then
                            ' The folder is opened only if it exists after the create attempt.
                            System.IO.Directory.CreateDirectory(sShowDirectory)
                            If Directory.Exists(sShowDirectory) = True Then
                                'Open directory
                                Shell("explorer """ & sShowDirectory & """", AppWinStyle.NormalFocus)
                            End If
                        End If
                    Else

                        'Mark missing directory
                        sDirMissing = sDirMissing & vbCrLf & sShowDirectory

                    End If

                Else

                    'Open directory
                    Shell("explorer """ & sShowDirectory & """", AppWinStyle.NormalFocus)

                End If

            Next

            ' Missing folders from a multi-row selection are reported together in one message, one
            ' path per line.
            If sDirMissing <> "" Then MsgBox("The following directories are not existing: " & vbCrLf & sDirMissing, MsgBoxStyle.Exclamation, "Show in Explorer")

        End With

        SetUIReady("")

    End Sub

    ''' <summary>
    ''' Runs the text of txtSQLCommands against the database as a single non-query command. Nothing
    ''' happens for an empty box.
    ''' </summary>
    Private Sub btnSQLExecure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSQLExecure.Click

        SetUIBusy()
        Dim myConnection As New SQLiteConnection

        myConnection.ConnectionString = "Data Source=" & DbFile & ";"
        ' Close on a connection that was never opened has no effect. The connection is then opened
        ' on DbFile.
        myConnection.Close()

        myConnection.Open()

        Dim myCommand As SQLiteCommand = myConnection.CreateCommand

        Dim sSQL As String = txtSQLCommands.Text

        If sSQL <> "" Then
            myCommand.CommandText = sSQL
            Try
                myCommand.ExecuteNonQuery()
            Catch
                myConnection.Close()
                MsgBox("Error:" & vbCrLf & vbCrLf & sSQL, MsgBoxStyle.Critical)
            End Try
        End If

        myCommand.Dispose()
        myConnection.Close()
        SetUIReady("")

    End Sub

End Class

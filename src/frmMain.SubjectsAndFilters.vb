' Handles the main form's subject and device actions. It soft-deletes, restores and purges
' subjects in the SQLite subjects table, deletes hearing aids, seeds a new database with defaults,
' opens the subject edit dialog and reacts to the filter checkboxes. Each database action opens
' its own SQLiteConnection on DbFile, runs its commands and closes it, and RefreshData then
' reloads the grids. The longer actions run between SetUIBusy and SetUIReady.
' SubjectsIndexSnapShot and SubjectsIndexRecover save and restore the grid position around a
' reload.
Imports System.IO
Imports System.Data.SQLite

Partial Public Class frmMain

    Private Sub ckbAdminMode_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbAdminMode.CheckedChanged
        ' Only refreshes the UI state here; reloading the data for the new admin mode happens in
        ' the Click handler, which fires as well.
        SetUIReady("")
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table with valid = 0, so UnDeleteSubject can reverse it
    ''' and btnCleanDatabase_Click can later purge it. A failing command shows a message box instead
    ''' of throwing, so a caller looping over rows carries on with the next one.
    ''' </summary>
    Private Sub DeleteSubject(ByVal lPrimaryKey As Integer)
        Dim myDBConn As New SQLiteConnection
        myDBConn.ConnectionString = "Data Source=" & DbFile & ";"
        myDBConn.Open()

        Dim myDBComm As SQLiteCommand = myDBConn.CreateCommand()

        myDBComm.CommandText = "UPDATE subjects SET valid = 0 WHERE dbid = " & TStr(lPrimaryKey)
        Try
            myDBComm.ExecuteNonQuery()
        Catch
            MsgBox("Error when deleting subject", MsgBoxStyle.Critical, "SQL Error")
        End Try

        ' Runs whether or not the update failed, because the Try block catches the error.
        myDBComm.Dispose()
        myDBConn.Close()
    End Sub

    ''' <summary>
    ''' Reverses DeleteSubject by setting valid back to 1. There is no Try block, so an SQL error
    ''' reaches the caller.
    ''' </summary>
    Private Sub UnDeleteSubject(ByVal lPrimaryKey As Integer)
        Dim myDBConn As New SQLiteConnection
        myDBConn.ConnectionString = "Data Source=" & DbFile & ";"
        myDBConn.Open()

        Dim myDBComm As SQLiteCommand = myDBConn.CreateCommand()

        myDBComm.CommandText = "UPDATE subjects SET valid = 1 WHERE dbid = " & TStr(lPrimaryKey)
        myDBComm.ExecuteNonQuery()

        myDBComm.Dispose()
        myDBConn.Close()
    End Sub

    Private Sub ckbShowNH_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbShowNH.CheckedChanged
        If ckbShowNH.Checked Then
            ' A bold font marks an active filter.
            ckbShowNH.Font = New Font(ckbShowNH.Font, FontStyle.Bold)
        Else
            ckbShowNH.Font = New Font(ckbShowNH.Font, FontStyle.Regular)
        End If

        ' The bInitialzed guard keeps checkbox changes made while the form is being set up from
        ' starting the timer. Stopping before starting restarts the countdown, so three quick
        ' clicks lead to a single tick after the last one.
        If Me.bInitialzed Then
            Timer2.Stop()
            ' An AutoSearchTimer value of 0 leaves Timer2 stopped.
            If Me.AutoSearchTimer.Value > 0 Then Timer2.Start()
        End If
    End Sub

    Private Sub ckbShowCI_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbShowCI.CheckedChanged
        If ckbShowCI.Checked Then
            ckbShowCI.Font = New Font(ckbShowCI.Font, FontStyle.Bold)
            ' The laterality boxes are only usable while the CI filter is on.
            ckbUniLat.Enabled = True
            ckbBiLat.Enabled = True
        Else
            ckbShowCI.Font = New Font(ckbShowCI.Font, FontStyle.Regular)
            ckbUniLat.Enabled = False
            ckbBiLat.Enabled = False
            ' Unchecking them as well as disabling them means a hidden laterality choice cannot
            ' stay in force after the CI filter is turned off.
            ckbUniLat.Checked = False
            ckbBiLat.Checked = False
        End If

        If Me.bInitialzed Then
            Timer2.Stop()
            If Me.AutoSearchTimer.Value > 0 Then Timer2.Start()
        End If
    End Sub

    Private Sub ckbShowHI_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbShowHI.CheckedChanged
        If ckbShowHI.Checked Then
            ckbShowHI.Font = New Font(ckbShowHI.Font, FontStyle.Bold)
        Else
            ckbShowHI.Font = New Font(ckbShowHI.Font, FontStyle.Regular)
        End If

        If Me.bInitialzed Then
            Timer2.Stop()
            If Me.AutoSearchTimer.Value > 0 Then Timer2.Start()
        End If
    End Sub

    Private Sub ckbIncludeDeletedSubjects_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbIncludeDeletedSubjects.CheckedChanged
        If Me.bInitialzed Then
            ' The grid position is captured before the timer restart and restored afterwards.
            ' Recover is passed False here, whereas the delete and edit paths pass True.
            SubjectsIndexSnapShot(-1)
            Timer2.Stop()
            If Me.AutoSearchTimer.Value > 0 Then Timer2.Start()
            SubjectsIndexRecover(False)
        End If
    End Sub

    ''' <summary>
    ''' The End statement stops the process at once, without raising the form's closing events.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' close program
        End
    End Sub

    Private Sub cmdDbBrowse_Click(sender As System.Object, e As System.EventArgs) Handles cmdDbBrowse.Click

        Dim dlgOpen As New OpenFileDialog

        ' Set the Path and Filter properties.
        dlgOpen.FileName = Me.DbFile
        ' Skips GetDirectoryName when there is no current file name, which would otherwise be an
        ' empty path.
        If Len(dlgOpen.FileName) > 0 Then dlgOpen.InitialDirectory = System.IO.Path.GetDirectoryName(dlgOpen.FileName)
        dlgOpen.Title = "Select Subjects Database"
        dlgOpen.Filter = "SQLite Files (*.db3;*.db)|*.db3;*.db|All Files (*.*)|*.*"

        ' Call ShowDialog
        If dlgOpen.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

        ' display filename in config field
        Me.txtDatabase.Text = dlgOpen.FileName

        ' mDbFile holds the path of the database last loaded. A reload only happens when DbFile
        ' differs from it, so picking the same file again does nothing.
        If Me.mDbFile <> Me.DbFile Then
            Me.mDbFile = Me.DbFile

            SetUIBusy()
            Me.WriteMainFormHeader()

            Dim myMsg As String
            myMsg = RefreshData(False, -1)
            ' On a load error all four grids are emptied, so no rows from the previously loaded
            ' database stay visible next to the error labels.
            If myMsg <> "" Then
                ' oops
                Me.dgvAllSubjects.RowCount = 0
                Me.dgvCIProcessors.RowCount = 0
                Me.dgvCochlearImplants.RowCount = 0
                Me.dgvHearingAids.RowCount = 0
                MsgBox(myMsg, MsgBoxStyle.Critical, "SQL Error")
                lblInfoBottom.Text = "Database Error"
                lblInfoBottom.BackColor = Color.Yellow
                txtPreview.Text = "Database Error"
                txtPreview.ForeColor = Color.Red
            End If

            ' The error text goes to SetUIReady, whereas most other handlers here pass an empty
            ' string.
            SetUIReady(myMsg)

        End If


    End Sub

    Private Sub ckbAdminMode_Click(sender As System.Object, e As System.EventArgs) Handles ckbAdminMode.Click
        ' Reloads the data, since the admin checkbox changes what RefreshData loads or shows.
        SetUIBusy()

        Dim myMsg As String
        myMsg = RefreshData(False, -1)
        If myMsg <> "" Then
            MsgBox(myMsg, MsgBoxStyle.Critical, "SQL Error")
        End If

        SetUIReady("")
    End Sub

    ''' <summary>
    ''' Seeds a freshly created database. It adds one 'N/A' row with sortid 1 to each of the
    ''' implants, processors and hearingaids tables, plus two version rows and three folder
    ''' preferences. The version text boxes are then filled to match.
    ''' </summary>
    Private Sub FillDatabasesWithDefaultValues()
        Call SetUIBusy()

        Dim myDBConn As New SQLiteConnection
        myDBConn.ConnectionString = "Data Source=" & Me.DbFile & ";"
        myDBConn.Open()

        Dim myDBComm As SQLiteCommand = myDBConn.CreateCommand()

        myDBComm.CommandText = "INSERT INTO implants (manufacturer, model, description, sortid) VALUES ('N/A', '', '', 1)"
        myDBComm.ExecuteNonQuery()

        myDBComm.CommandText = "INSERT INTO processors (manufacturer, model, description, sortid) VALUES ('N/A', '', '', 1)"
        myDBComm.ExecuteNonQuery()

        myDBComm.CommandText = "INSERT INTO hearingaids (manufacturer, model, description, sortid) VALUES ('N/A', '', '', 1)"
        myDBComm.ExecuteNonQuery()

        myDBComm.CommandText = "INSERT INTO version (major, minor, build, revision, description) VALUES (" & My.Application.Info.Version.Major.ToString & ", " & My.Application.Info.Version.Minor.ToString & ", " & My.Application.Info.Version.Build.ToString & ", " & My.Application.Info.Version.Revision.ToString & ", 'recommended')"
        myDBComm.ExecuteNonQuery()

        myDBComm.CommandText = "INSERT INTO version (major, minor, build, revision, description) VALUES (" & My.Application.Info.Version.Major.ToString & ", " & My.Application.Info.Version.Minor.ToString & ", 0, 0, 'required')"
        myDBComm.ExecuteNonQuery()

        ' The folder paths that RefreshData reads and Save paths updates; the update folder gets its
        ' default.
        Me.txtUpdatePath.Text = "\\fileserver.example\Fileserver\EAP\Projects\LabEquip\Software\Subjects"
        For Each szKey As String In {"dirmainexperiments", "dirmainexperimentsid", "dirupdatesoftware"}
            myDBComm.CommandText = "INSERT INTO preferences (key, value) VALUES (@key, @value)"
            ' The same command object is reused on each pass, so its parameters must be cleared
            ' first; otherwise AddWithValue would add @key and @value a second time.
            myDBComm.Parameters.Clear()
            myDBComm.Parameters.AddWithValue("@key", szKey)
            ' Only dirupdatesoftware gets a value, taken from the text box set just above; the
            ' other two keys are stored empty.
            myDBComm.Parameters.AddWithValue("@value", If(szKey = "dirupdatesoftware", Me.txtUpdatePath.Text, ""))
            myDBComm.ExecuteNonQuery()
        Next

        myDBComm.Dispose()
        myDBConn.Close()

        ' These fields mirror the two version rows just inserted.
        Me.txtVerRecommendedMajor.Text = My.Application.Info.Version.Major
        Me.txtVerRecommendedMinor.Text = My.Application.Info.Version.Minor
        Me.txtVerRecommendedBuild.Text = My.Application.Info.Version.Build
        Me.txtVerRecommendedRevision.Text = My.Application.Info.Version.Revision
        Me.txtVerRequiredMajor.Text = My.Application.Info.Version.Major
        Me.txtVerRequiredMinor.Text = My.Application.Info.Version.Minor
        Me.txtVerRequiredBuild.Text = 0
        Me.txtVerRequiredRevision.Text = 0

        ' update ui
        SetUIReady("")
    End Sub

    Private Sub btnDeleteSubject_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteSubject.Click
        ButtonDeleteSubject()
    End Sub
    ''' <summary>
    ''' Builds a confirmation listing the selected subjects, then soft-deletes each confirmed row.
    ''' It returns early, before SetUIBusy, when the grid is empty or nothing is selected.
    ''' </summary>
    Private Sub ButtonDeleteSubject()
        Dim myMsg As String
        Dim sSqlQuestion As String

        ' set ui
        If Me.dgvAllSubjects.RowCount = 0 Then Exit Sub
        If Me.dgvAllSubjects.SelectedCells.Count < 1 Then Exit Sub
        SetUIBusy()

        With Me.dgvAllSubjects
            ' make sure current subject and all selected cells are selected
            Console.WriteLine("** DEL")
            ' The position is captured before the selection below is widened to whole rows.
            SubjectsIndexSnapShot(-1)

            sSqlQuestion = "Do you really want to DELETE"
            ' Turns every selected cell into a selected row, so SelectedRows also counts rows
            ' where only some cells were picked.
            For Each myCell As DataGridViewCell In Me.dgvAllSubjects.SelectedCells
                Me.dgvAllSubjects.Rows(myCell.RowIndex).Selected = True
            Next


            If Me.dgvAllSubjects.SelectedRows.Count > 1 Then
                sSqlQuestion &= " the following " & TStr(Me.dgvAllSubjects.SelectedRows.Count) & " subjects:" & vbNewLine
            Else
                sSqlQuestion &= " subject:" & vbNewLine
            End If

            Dim nCounter As Integer = 0

            For Each myRow As DataGridViewRow In Me.dgvAllSubjects.SelectedRows
                nCounter += 1
                ' Column 0 holds the database key. Columns 1 and 2 are joined with no separator,
                ' column 3 is shown in parentheses, and columns 4 and 5 are shown only when both
                ' have values.
                sSqlQuestion &= vbNewLine & "#" & TStr(nCounter) & ":" & vbTab & .Item(1, myRow.Index).Value.ToString & .Item(2, myRow.Index).Value.ToString

                ' b) NHID or PIN
                If Not .Item(4, myRow.Index).Value Is Nothing AndAlso Not .Item(5, myRow.Index).Value Is Nothing Then
                    sSqlQuestion &= vbTab & .Item(4, myRow.Index).Value.ToString & ", " & .Item(5, myRow.Index).Value.ToString
                End If
                ' c) Hearing MDM (om folder: num)
                If Not .Item(3, myRow.Index).Value Is Nothing Then
                    sSqlQuestion &= vbTab & "(" & .Item(3, myRow.Index).Value.ToString & ")"
                End If

                ' Caps the listing at 50 entries. With 72 rows selected, 50 are listed followed by
                ' "... and 22 more subjects."
                If nCounter >= 50 Then
                    sSqlQuestion &= vbNewLine & vbNewLine & "... and " & TStr(Me.dgvAllSubjects.SelectedRows.Count - nCounter) & " more subjects."
                    Exit For
                End If
            Next

            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox(sSqlQuestion, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Delete Subject") = MsgBoxResult.Yes Then

                For Each myRow As DataGridViewRow In Me.dgvAllSubjects.SelectedRows
                    ' Each row's key goes to DeleteSubject, which opens and closes its own
                    ' connection per row.
                    Call Me.DeleteSubject(.Item(0, myRow.Index).Value.ToString)
                Next

                ' refresh data
                myMsg = RefreshData(False, -1)
                If myMsg <> "" Then
                    MsgBox(myMsg, MsgBoxStyle.Critical, "SQL Error")
                Else
                    ' The saved position is restored only when the reload succeeded.
                    SubjectsIndexRecover(True)
                End If

                Application.DoEvents()
            End If
        End With

        ' set ui
        SetUIReady("")
    End Sub

    Private Sub btnEditSubject_Click(sender As System.Object, e As System.EventArgs) Handles btnEditSubject.Click
        EditSubject()
    End Sub

    ''' <summary>
    ''' Opens frmSubject in edit mode for the current row. It refuses when the grid is empty, there
    ''' is no current row, or the selected cells span more than one row.
    ''' </summary>
    Private Sub EditSubject()

        SetUIBusy()

        Dim nPk As Integer
        With Me.dgvAllSubjects
            If .RowCount < 1 Then
                MsgBox("No subject selected!", MsgBoxStyle.Critical, "Edit subject")
                SetUIReady("")
                Exit Sub
            End If
            If .CurrentRow.Index < 0 Then
                MsgBox("No subject selected!", MsgBoxStyle.Critical, "Edit subject")
                SetUIReady("")
                Exit Sub
            End If

            ' check if there is more than one row selected --> ... select only one!!!
            If .SelectedCells.Count > 1 Then
                ' ok multiple cells here, but do we really have a multiple selection
                Dim nCount As Integer = -1
                ' The first cell's row index becomes the reference, and any cell in a different
                ' row aborts the edit. Several cells within one row are still accepted.
                For Each myCell As DataGridViewCell In .SelectedCells
                    If nCount = -1 Then
                        nCount = .Rows(myCell.RowIndex).Index
                    Else
                        If nCount <> .Rows(myCell.RowIndex).Index Then
                            MsgBox("Multiple selection not allowed! Please choose only one subject!", MsgBoxStyle.Critical, "Edit subject")
                            SetUIReady("")
                            Exit Sub
                        End If
                    End If
                Next
            End If

            ' get edit subject
            nPk = Me.dgvAllSubjects.Item(0, Me.dgvAllSubjects.CurrentRow.Index).Value.ToString
        End With

        SubjectsIndexSnapShot(-1)


        ' The dialog is filled from the database key before it is configured and shown.
        frmSubject.Text = ""
        Call EditSubjectFillData(nPk)
        ' setup form/dialog
        frmSubject.btnAddSubject.Visible = False
        frmSubject.btnUpdateSubject.Visible = True
        frmSubject.Text = "Edit Subject"
        frmSubject.Tag = "Edit Subject"

        ' set administrator elements
        frmSubject.rdbHearingNH.Enabled = ckbAdminMode.Checked
        frmSubject.rdbHearingCI.Enabled = ckbAdminMode.Checked
        frmSubject.rdbHearingHI.Enabled = ckbAdminMode.Checked

        Dim myHeader As String
        ' The header of the current cell's column picks the tab that opens first. Headers are
        ' matched as exact strings, so a renamed column falls through and leaves the tab
        ' unchanged.
        myHeader = Me.dgvAllSubjects.CurrentCell.OwningColumn.HeaderText

        Select Case myHeader

            Case "Email Address", "Address", "City", "Postal Code", "Country", "Phone Private", "Phone Private 2", "Phone Office", "Phone Office 2", "Fax", "Fax 2", "How Recruited?", "Newsletter"
                frmSubject.TabControl1.SelectTab(1)

            Case "Hearing Aid L", "Hearing Aid L Since", "Hearing Aid R", "Hearing Aid R Since", "Deaf L Since", _
                "Surgery L (First)", "Surgery Comment L (First)", "Surgery L (Last)", "Surgery Comment L (Last)", "Implant L (First)", "Implant L (Current)", "Processor L (First)", "Processor L (Current)", _
                "Deaf R Since", "Surgery R (First)", "Surgery Comment R (First)", "Surgery R (Last)", "Surgery Comment R (Last)", "Implant R (First)", "Implant R (Current)", "Processor R (First)", "Processor R (Current)", "Hearing Etiology"
                frmSubject.TabControl1.SelectTab(2)

            Case "Audiogram Date", "Audiogram L", "Audiogram R", "Impairments", "Ext. Studies", "Studies at CALMEVIA", "Matlab Parameters"
                frmSubject.TabControl1.SelectTab(3)

            Case "Phonetics ID", "Education", "Education Comments", "Phonetics Records (Date)", "Phonetics Records (Age)", "Smoker", "Phonetics Sessions", "Phonetics Additional Sessions", "Phonetics Comments", "Relatives", "Language/Dialect", "Phonetics Project"
                frmSubject.TabControl1.SelectTab(4)

            Case "Comments", "Confidental Comments"
                frmSubject.TabControl1.SelectTab(5)

            Case "Car License Nr", "BIC/Bank", "IBAN/Bank Account"
                frmSubject.TabControl1.SelectTab(6)

        End Select

        ' ShowDialog blocks until the dialog closes. Disposing the default instance afterwards
        ' means the next use of frmSubject creates a new form.
        frmSubject.ShowDialog()
        frmSubject.Dispose()

        ' Restores the position saved before the dialog, after whatever the dialog changed.
        SubjectsIndexRecover(True)

        SetUIReady("")
    End Sub

    ''' <summary>
    ''' Permanently removes every row that DeleteSubject marked with valid = 0, after the user
    ''' confirms. Once purged, those rows can no longer be restored by UnDeleteSubject.
    ''' </summary>
    Private Sub btnCleanDatabase_Click(sender As System.Object, e As System.EventArgs) Handles btnCleanDatabase.Click
        SetUIBusy()

        If MsgBox("Do you want to clean database from all deleted subjects?" & vbNewLine & "WARNING: This process is IRREVERSIBLE!", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Clean Database") = MsgBoxResult.Yes Then
            Dim myDBConn As New SQLiteConnection
            myDBConn.ConnectionString = "Data Source=" & Me.DbFile & ";"
            myDBConn.Open()

            Dim myDBComm As SQLiteCommand = myDBConn.CreateCommand()

            ' All soft-deleted subjects are removed, not only the ones shown or selected.
            myDBComm.CommandText = "DELETE FROM subjects WHERE valid = 0;"
            myDBComm.ExecuteNonQuery()

            myDBComm.Dispose()
            myDBConn.Close()

            Dim myMsg As String
            myMsg = RefreshData(False, -1)
            If myMsg <> "" Then
                MsgBox(myMsg, MsgBoxStyle.Critical, "SQL Error")
            End If
        End If

        SetUIReady("")
        Exit Sub
    End Sub

    Private Sub btnDeleteHearingAid_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteHearingAid.Click
        DeleteHearingAid()
    End Sub
    ''' <summary>
    ''' Deletes each selected hearing aid through DeleteDevice, passing the key, the table name, and
    ''' columns 1 and 2 joined with a space as a readable label. A non-empty result from
    ''' DeleteDevice counts as an error and stops the loop.
    ''' </summary>
    Private Sub DeleteHearingAid()
        Dim myMsg As String
        Dim myCell As DataGridViewCell

        With dgvHearingAids
            If .RowCount = 0 Then Exit Sub
            If .SelectedCells.Count < 1 Then Exit Sub

            ' make sure all selected cells are selected
            For Each myCell In .SelectedCells
                ' As in ButtonDeleteSubject, partly selected rows are widened to full rows before
                ' the loop.
                .Rows(myCell.RowIndex).Selected = True
            Next

            For Each myRow As DataGridViewRow In .SelectedRows

                ' Deleting stops at the first failure, so rows after the failing one are left
                ' untouched.
                myMsg = DeleteDevice(.Item(0, myRow.Index).Value.ToString, "hearingaids", .Item(1, myRow.Index).Value.ToString & " " & .Item(2, myRow.Index).Value.ToString)
                If myMsg <> "" Then
                    Exit For
                End If
            Next

            ' refresh data
            If myMsg = "" Then myMsg = RefreshData(False, -1)
            ' The data is reloaded only when every deletion succeeded; a message from either step
            ' is shown.
            If myMsg <> "" Then
                MsgBox("An error occured when executing the following SQL command:" & vbNewLine & vbNewLine & myMsg, MsgBoxStyle.Critical, "SQL Error")
                SetUIReady("")
                Exit Sub
            End If
        End With

        ' set ui
        SetUIReady("")
    End Sub


End Class

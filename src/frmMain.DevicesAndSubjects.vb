' Handles the main form's device and subject actions against the SQLite file named by DbFile.
' These actions are deleting devices that no subject references, opening frmDevice to add or edit
' hearing aids, implants and processors, building a mailto link from selected subjects, and adding
' or reactivating subjects. Each method here that touches the database opens its own connection
' from DbFile, runs its command and closes it. Failures come back as a non-empty string, often the
' SQL text, which callers show in a message box. Subject grid position is saved by
' SubjectsIndexSnapShot into shared glRememberIndex fields, then restored by SubjectsIndexRecover
' after RefreshData reloads the grid, so the snapshot must come first.
Imports System.Data.SQLite
Partial Public Class frmMain

    ''' <summary>
    ''' Checks whether any subject row refers to szPrimaryKey in the device columns chosen by
    ''' szType. If some do, it refuses and lists them. If none do, it asks for confirmation and then
    ''' deletes the row from the table named by szType. It returns "" on success, on refusal and
    ''' when the user answers No. It returns "No valid device!" for an unknown type, or the SQL text
    ''' when a command throws. Example: szType "processors" with key "7" finds subjects whose
    ''' firstprocl, firstprocr, currentprocl or currentprocr equals 7.
    ''' </summary>
    Private Function DeleteDevice(ByVal szPrimaryKey As String, ByVal szType As String, ByVal szText As String) As String
        Dim lSQLTestCount As Integer
        Dim szResult As String
        Dim objSQLcmd As SQLiteCommand
        Dim objSQLcon As SQLiteConnection
        Dim objSQLtest As SQLiteDataReader
        Dim szText2 As String
        ' Collects one line per linked subject; starting empty keeps the confirmation text free of
        ' extra lines when nothing is linked.
        szText2 = ""
        objSQLcon = New SQLiteConnection
        objSQLcon.ConnectionString = "Data Source=" & DbFile & ";"
        objSQLcon.Open()
        objSQLcmd = objSQLcon.CreateCommand
        ' szType chooses both the subject columns searched here and the table name used by the
        ' DELETE below, so only these three values go further; anything else returns before a
        ' query runs.
        If szType = "hearingaids" Then
            objSQLcmd.CommandText = "SELECT * FROM subjects WHERE hal = @pk or har = @pk"
        ElseIf szType = "implants" Then
            objSQLcmd.CommandText = "SELECT * FROM subjects WHERE firstimplantl = @pk or firstimplantr = @pk or currentimplantl = @pk or currentimplantr = @pk"
        ElseIf szType = "processors" Then
            objSQLcmd.CommandText = "SELECT * FROM subjects WHERE firstprocl = @pk or firstprocr = @pk or currentprocl = @pk or currentprocr = @pk"
        Else
            szResult = "No valid device!"
            Return (szResult)
        End If
        ' One @pk parameter serves every comparison in the OR, and the DELETE below reuses this
        ' same command object with its @pk.
        objSQLcmd.Parameters.AddWithValue("@pk", szPrimaryKey)
        Try
            objSQLtest = objSQLcmd.ExecuteReader
        Catch e As Exception
            ' The failing query text is returned, and callers display it as the SQL that went
            ' wrong.
            szResult = objSQLcmd.CommandText
            Return (szResult)
        End Try
        ' lSQLTestCount starts at 0, the default for an Integer local, and counts linked subjects.
        ' Subject columns are read by position: 1 and 2 are joined without a space for the ID, and
        ' 3 and 4 form "Name: x, y".
        While objSQLtest.Read()
            lSQLTestCount = lSQLTestCount + 1
            szText2 = szText2 & vbCrLf & "ID: " & objSQLtest.Item(1).ToString & objSQLtest.Item(2).ToString & vbTab & vbTab & "Name: " & objSQLtest.Item(3).ToString & ", " & objSQLtest.Item(4).ToString
        End While
        'Close SQL connection
        objSQLtest.Close()

        ' Deletion is offered only when no subject links the device; DefaultButton2 makes No the
        ' default, so pressing Enter does not delete.
        If lSQLTestCount = 0 Then
            If MsgBox("Do you really want to delete the current device PERMANENTLY:" & vbCrLf & szText & vbCrLf & vbCrLf & "The device is currently not linked to any subjects!" & vbCrLf & szText2, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Device") = MsgBoxResult.Yes Then
                SetUIBusy()
                ' The table name is concatenated because it cannot be a parameter; it is always
                ' one of the three fixed names accepted above.
                objSQLcmd.CommandText = "DELETE FROM " & szType & " WHERE dbid = @pk;"
                Try
                    objSQLcmd.ExecuteNonQuery()
                Catch e As Exception
                    objSQLcmd.Dispose()
                    objSQLcon.Close()
                    szResult = objSQLcmd.CommandText
                    Return (szResult)
                End Try
                objSQLcmd.Dispose()
                objSQLcon.Close()
            Else
            End If
        Else
            ' Refusal path: nothing is deleted, but "" is still returned, so a caller looping over
            ' several rows moves on to the next one.
            MsgBox("Sorry, this device (" & szText & ") cannot be deleted! It is currently linked to " & TStr(lSQLTestCount) & " subject(s):" & vbCrLf & szText2, MsgBoxStyle.Exclamation, "Delete Device")
        End If
        objSQLcmd.Dispose()
        objSQLcon.Close()
        ' An empty result tells callers there was no SQL error, whether the row was deleted, the
        ' user declined or the device was linked.
        szResult = ""
        Return (szResult)
    End Function

    ''' <summary>
    ''' Event: Click in menu "Add -> Hearing Aid"
    ''' </summary>
    Private Sub btnAddHearingAid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddHearingAid.Click
        ' Data is refreshed before the dialog opens; if RefreshData reports an error, the dialog
        ' is not shown at all.
        Dim szSQLcommand As String
        szSQLcommand = RefreshData(False, -1)
        If szSQLcommand <> "" Then
            MsgBox(szSQLcommand, MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End If
        ' Selecting the hearing aid option chooses the device kind. Raising btnAddDevice, where
        ' the edit paths raise btnUpdateDevice, sets the dialog's mode, and the blank lblDeviceID
        ' means there is no existing key.
        frmDevice.rbAddHearingAid.Select()
        frmDevice.btnAddDevice.BringToFront()
        frmDevice.lblDeviceID.Text = ""

        ' ShowDialog blocks until the form closes; disposing the default instance afterwards makes
        ' the next frmDevice reference create a fresh form, so no fields carry over.
        frmDevice.ShowDialog()
        frmDevice.Dispose()
    End Sub
    ''' <summary>
    ''' Event: Click in menu "Add -> Cochlear implant"
    ''' </summary>
    Private Sub btnAddCochlearImplant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCochlearImplant.Click
        ' Same flow as adding a hearing aid, with the cochlear implant option selected instead.
        Dim szSQLcommand As String
        szSQLcommand = RefreshData(False, -1)
        If szSQLcommand <> "" Then
            MsgBox(szSQLcommand, MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End If
        frmDevice.rbAddCochlearImplant.Select()
        frmDevice.btnAddDevice.BringToFront()
        frmDevice.lblDeviceID.Text = ""

        frmDevice.ShowDialog()
        frmDevice.Dispose()
    End Sub
    ''' <summary>
    ''' Event: Click in menu "Add -> CI Processor"
    ''' </summary>
    Private Sub btnAddCIProcessor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCIProcessor.Click
        ' Same flow as adding a hearing aid, with the CI processor option selected instead.
        Dim szSQLcommand As String
        szSQLcommand = RefreshData(False, -1)
        If szSQLcommand <> "" Then
            MsgBox(szSQLcommand, MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End If
        frmDevice.rbAddCIProcessor.Select()
        frmDevice.btnAddDevice.BringToFront()
        frmDevice.lblDeviceID.Text = ""

        frmDevice.ShowDialog()
        frmDevice.Dispose()
    End Sub
    ''' <summary>
    ''' Event: Edit a hearing aid
    ''' </summary>
    Private Sub btnEditHearingAid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditHearingAid.Click
        EditHearingAid()
    End Sub
    ''' <summary>
    ''' Loads the hearing aid whose dbid is in column 0 of the current grid row into frmDevice and
    ''' shows the form in update mode. It rejects an empty grid, a missing current row and more than
    ''' one selected row. Unlike the implant and processor variants, it does not call RefreshData
    ''' after the dialog closes.
    ''' </summary>
    Private Sub EditHearingAid()
        Dim objSQLcmd As SQLiteCommand
        Dim objSQLcon As SQLiteConnection
        Dim objSQLtest As SQLiteDataReader
        Dim dgvTemp As DataGridView

        SetUIBusy()
        If DbFile <> String.Empty Then

            dgvTemp = dgvHearingAids
            If (dgvHearingAids.RowCount < 1) Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
            ElseIf (dgvHearingAids.CurrentRow.Index < 0) Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
            ElseIf (dgvHearingAids.SelectedRows.Count > 1) Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Edit device")
            Else
                dgvTemp = Nothing

                ' The type is checked before all three options are disabled, so the dialog keeps
                ' the right device kind and the user cannot change it while editing.
                frmDevice.rbAddHearingAid.Checked = True
                frmDevice.rbAddHearingAid.Enabled = False
                frmDevice.rbAddCochlearImplant.Enabled = False
                frmDevice.rbAddCIProcessor.Enabled = False
                frmDevice.btnUpdateDevice.BringToFront()

                'Open connection
                objSQLcon = New SQLiteConnection
                objSQLcon.ConnectionString = "Data Source=" & DbFile & ";"
                objSQLcon.Open()
                objSQLcmd = objSQLcon.CreateCommand()
                ' CInt turns the column 0 value into an integer before it goes into the SQL text;
                ' a non-numeric cell throws here.
                objSQLcmd.CommandText = "SELECT * FROM hearingaids WHERE dbid = " & CInt(dgvHearingAids.Item(0, dgvHearingAids.CurrentRow.Index).Value)
                objSQLtest = objSQLcmd.ExecuteReader
                objSQLtest.Read()

                With frmDevice
                    ' Reader ordinals 0 to 4 are taken as key, manufacturer, model, description
                    ' and sort id, following the column order of the hearingaids table.
                    .lblDeviceID.Text = "PK: " & objSQLtest.Item(0).ToString
                    .txtDeviceManufacturer.Text = objSQLtest.Item(1).ToString
                    .txtDeviceModel.Text = objSQLtest.Item(2).ToString
                    .txtDeviceDescription.Text = objSQLtest.Item(3).ToString
                    ' An empty or non-numeric sort value makes CInt throw, and a value outside the
                    ' NumericUpDown's range is rejected by the control.
                    .numSortID.Value = CInt(objSQLtest.Item(4).ToString)
                    ' Reader, command and connection are closed before the modal dialog opens, so
                    ' no connection stays open while the user edits.
                    objSQLtest.Close()
                    objSQLcmd.Dispose()
                    objSQLcon.Close()
                    .ShowDialog()
                    .Dispose()
                End With
            End If
        End If

        ' Runs after every guard message as well as after the dialog, balancing the SetUIBusy call
        ' at the start.
        SetUIReady("")
    End Sub
    ''' <summary>
    ''' Event: Edit a cochlear implant
    ''' </summary>
    Private Sub btnEditCochlearImplant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCochlearImplant.Click
        EditCochlearImplant()
    End Sub
    ''' <summary>
    ''' Same as EditHearingAid but reads from the implants table. After the dialog closes it calls
    ''' RefreshData so edits show in the grid, and a refresh error is shown but not returned.
    ''' </summary>
    Private Sub EditCochlearImplant()
        Dim objSQLcmd As SQLiteCommand
        Dim objSQLcon As SQLiteConnection
        Dim objSQLtest As SQLiteDataReader
        Dim szSQLcommand As String
        Dim dgvTemp As DataGridView

        SetUIBusy()
        If DbFile <> String.Empty Then

            dgvTemp = dgvCochlearImplants
            If (dgvCochlearImplants.RowCount < 1) Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
            ElseIf (dgvCochlearImplants.CurrentRow.Index < 0) Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
            ElseIf (dgvCochlearImplants.SelectedRows.Count > 1) Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Edit device")
            Else
                dgvTemp = Nothing

                frmDevice.rbAddCochlearImplant.Checked = True
                frmDevice.rbAddHearingAid.Enabled = False
                frmDevice.rbAddCochlearImplant.Enabled = False
                frmDevice.rbAddCIProcessor.Enabled = False
                frmDevice.btnUpdateDevice.BringToFront()

                'Open connection
                objSQLcon = New SQLiteConnection
                objSQLcon.ConnectionString = "Data Source=" & DbFile & ";"
                objSQLcon.Open()
                objSQLcmd = objSQLcon.CreateCommand()
                objSQLcmd.CommandText = "SELECT * FROM implants WHERE dbid = " & CInt(dgvCochlearImplants.Item(0, dgvCochlearImplants.CurrentRow.Index).Value)
                objSQLtest = objSQLcmd.ExecuteReader
                objSQLtest.Read()

                With frmDevice
                    .lblDeviceID.Text = "PK: " & objSQLtest.Item(0).ToString
                    .txtDeviceManufacturer.Text = objSQLtest.Item(1).ToString
                    .txtDeviceModel.Text = objSQLtest.Item(2).ToString
                    .txtDeviceDescription.Text = objSQLtest.Item(3).ToString
                    .numSortID.Value = CInt(objSQLtest.Item(4).ToString)
                    objSQLtest.Close()
                    objSQLcmd.Dispose()
                    objSQLcon.Close()
                    .ShowDialog()
                    .Dispose()
                End With

                ' The grid is reloaded only after the dialog has closed and been disposed, so it
                ' reflects whatever the dialog saved.
                szSQLcommand = RefreshData(False, -1)
                If szSQLcommand <> "" Then
                    MsgBox(szSQLcommand, MsgBoxStyle.Critical, "SQL Error")
                End If
            End If
        End If

        SetUIReady("")
    End Sub
    ''' <summary>
    ''' Event: Edit a CI processor
    ''' </summary>
    Private Sub btnEditCIProcessor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCIProcessor.Click
        EditCIProcessor()
    End Sub
    ''' <summary>
    ''' Same as EditCochlearImplant but for the processors table, including the refresh after the
    ''' dialog.
    ''' </summary>
    Private Sub EditCIProcessor()
        Dim objSQLcmd As SQLiteCommand
        Dim objSQLcon As SQLiteConnection
        Dim objSQLtest As SQLiteDataReader
        Dim szSQLcommand As String
        Dim dgvTemp As DataGridView

        SetUIBusy()
        If DbFile <> String.Empty Then

            dgvTemp = dgvCIProcessors
            If (dgvCIProcessors.RowCount < 1) Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
            ElseIf (dgvCIProcessors.CurrentRow.Index < 0) Then
                MsgBox("No device selected!", MsgBoxStyle.Critical, "Edit device")
            ElseIf (dgvCIProcessors.SelectedRows.Count > 1) Then
                MsgBox("Multiple selections not allowed! Please choose only one row!", MsgBoxStyle.Critical, "Edit device")
            Else
                dgvTemp = Nothing

                frmDevice.rbAddCIProcessor.Checked = True
                frmDevice.rbAddHearingAid.Enabled = False
                frmDevice.rbAddCochlearImplant.Enabled = False
                frmDevice.rbAddCIProcessor.Enabled = False
                frmDevice.btnUpdateDevice.BringToFront()

                'Open connection
                objSQLcon = New SQLiteConnection
                objSQLcon.ConnectionString = "Data Source=" & DbFile & ";"
                objSQLcon.Open()
                objSQLcmd = objSQLcon.CreateCommand()
                objSQLcmd.CommandText = "SELECT * FROM processors WHERE dbid = " & CInt(dgvCIProcessors.Item(0, dgvCIProcessors.CurrentRow.Index).Value)
                objSQLtest = objSQLcmd.ExecuteReader
                objSQLtest.Read()

                With frmDevice
                    .lblDeviceID.Text = "PK: " & objSQLtest.Item(0).ToString
                    .txtDeviceManufacturer.Text = objSQLtest.Item(1).ToString
                    .txtDeviceModel.Text = objSQLtest.Item(2).ToString
                    .txtDeviceDescription.Text = objSQLtest.Item(3).ToString
                    .numSortID.Value = CInt(objSQLtest.Item(4).ToString)
                    objSQLtest.Close()
                    objSQLcmd.Dispose()
                    objSQLcon.Close()
                    .ShowDialog()
                    .Dispose()
                End With

                szSQLcommand = RefreshData(False, -1)
                If szSQLcommand <> "" Then
                    MsgBox(szSQLcommand, MsgBoxStyle.Critical, "SQL Error")
                End If
            End If
        End If

        SetUIReady("")
    End Sub
    ''' <summary>
    ''' Event: Click in menu 'Info -> About'
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Disposing after the modal dialog makes the next use of frmAbout create a new instance.
        frmAbout.ShowDialog()
        frmAbout.Dispose()
    End Sub
    ''' <summary>
    ''' Event: User clicks button "Send E-Mail" - this creates a new email in the registered e-mail
    ''' client and enters all addresses from the selected subjects in the BCC field. If only one
    ''' subject has an address, the email is addressed directly to that subject by name.
    ''' </summary>
    Private Sub btnSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendEmail.Click
        ' Builds a mailto URI from the address in column 8 of each selected subject row. With
        ' exactly one address, columns 5 and 4 form a display name in front of it. With more,
        ' names are dropped and the addresses, joined by "; ", go into bcc. Example: two rows with
        ' addresses give "mailto:?bcc=" followed by both addresses.
        Dim szTemp As String
        Dim szMailSubject As String
        Dim szMailEmailBCC As String
        Dim dgvTemp As DataGridView

        szMailSubject = ""
        szMailEmailBCC = ""

        SetUIBusy()

        'Check if the data grid view is empty
        dgvTemp = dgvAllSubjects
        If (dgvTemp.RowCount < 1) Then
            MsgBox("No subject selected!", MsgBoxStyle.Critical, "Send E-Mail")
        ElseIf (dgvTemp.CurrentRow.Index < 0) Then
            MsgBox("No subject selected!", MsgBoxStyle.Critical, "Send E-Mail")
        Else

            'Select all rows which have at least one cell selected
            For Each cell As DataGridViewCell In dgvTemp.SelectedCells
                ' Selecting the row of every selected cell lets a selection of single cells still
                ' count in SelectedRows below.
                dgvTemp.Rows(cell.RowIndex).Selected = True
            Next

            'Read email addresses
            szTemp = ""
            For Each row As DataGridViewRow In dgvTemp.SelectedRows
                ' Rows whose address cell value is Nothing add nothing to the list.
                If Not dgvTemp.Item(8, row.Index).Value Is Nothing Then
                    ' The first address sets the display name; any later address clears it, so a
                    ' name is used only when exactly one address was collected.
                    If szTemp = "" Then
                        szMailSubject = dgvTemp.Item(5, row.Index).Value.ToString & " " & dgvTemp.Item(4, row.Index).Value.ToString
                        szTemp = dgvTemp.Item(8, row.Index).Value.ToString
                    Else
                        szMailSubject = ""
                        szTemp = szTemp & "; " & dgvTemp.Item(8, row.Index).Value.ToString
                    End If
                End If
            Next

            'Send email with addresses from grid
            If szTemp <> "" Then
                If szMailSubject <> "" Then
                    ' Process.Start hands the mailto URI to the shell, which opens whatever mail
                    ' client is registered for it.
                    Process.Start("mailto:" & szMailSubject & " <" & szTemp & ">")
                Else
                    Process.Start("mailto:?bcc=" & szTemp)
                End If
            Else
            End If
            If szMailEmailBCC <> "" Then
                MsgBox("No E-Mail address available for:" & vbCrLf & szMailEmailBCC, MsgBoxStyle.Critical, "Send E-Mail")
            Else
            End If
        End If

        dgvTemp = Nothing
        SetUIReady("")

    End Sub

    ''' <summary>
    ''' Event when double clicking a cell in the data grid showing the subjects (also showing deactivated subjects).
    ''' Set the current row to frmSubject.dgvGridRow and call the form frmSubject to edit the currently selected subject.
    ''' If subject is deactivated the user will not be able to change subject's data values. The user will be granted
    ''' edit access by first clicking button "Undelete Subject".
    ''' </summary>
    Private Sub dgvAllSubjects_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvAllSubjects.CellMouseDoubleClick
        EditSubject()
    End Sub

    ''' <summary>
    ''' Event: Button "Add Subject" which creates a new subject in the database
    ''' </summary>
    ''' <remarks>New subjects will be inserted into the database with dateofadded set to the current date. This date will not change for the subject
    ''' unless the database is manually edited.</remarks>
    Private Sub btnAddSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSubject.Click
        ' Saves the grid position, refreshes, prepares frmSubject in add mode with default field
        ' values and shows it modally. Afterwards it makes current the row with the largest column
        ' 0 value, which is the newest subject when keys increase on insert.
        Dim lPrimaryKey As Integer
        Dim lIndex2 As Integer
        Dim szSQLcommand As String

        SetUIBusy()

        ' The position is captured before RefreshData reloads the grid, since the reload replaces
        ' the rows it refers to.
        SubjectsIndexSnapShot()

        'Refresh screen
        szSQLcommand = RefreshData(True, -1)
        ' On a refresh error the form is never opened; the error text is also passed to
        ' SetUIReady.
        If szSQLcommand <> "" Then
            MsgBox(szSQLcommand, MsgBoxStyle.Critical, "SQL Error")
            SetUIReady(szSQLcommand)
            Exit Sub
        End If

        'Duplicate this sub to edit the selected subject
        With frmSubject
            ' Add mode shows a disabled Add button and hides Update. Text and Tag are both set to
            ' "Add Subject", and the device and etiology group boxes start disabled.
            .txtLblExplorerPostfix.Text = ""    'Set Text appended to the internal name of the folder used in the explorer view
            .gbHA.Enabled = False
            .gbCI.Enabled = False
            .gbEtiology.Enabled = False
            .ckbNoAgra.Checked = False

            .btnAddSubject.Visible = True
            .btnUpdateSubject.Visible = False
            .Text = "Add Subject"
            .Tag = "Add Subject"
            .btnAddSubject.Enabled = False
            .rdbHearingNH.Enabled = True
            .rdbHearingCI.Enabled = True
            .rdbHearingHI.Enabled = True

            'Reset to default values
            .lblCreatedModifiedDate.Text = "Subject Entered: " & Date.Today.ToShortDateString
            .txtHearingTypeReminder.Text = "Please assign Hearing Type in General Tab!!! (NH/CI/HI)"
            ' Every date picker except dtpRec1 starts at 1900-01-01; dtpRec1 gets today's date.
            .dtpBirthday.Text = "1900-01-01"
            .dtpDeafL.Text = "1900-01-01"
            .dtpDeafR.Text = "1900-01-01"
            .dtpFOPL.Text = "1900-01-01"
            .dtpFOPR.Text = "1900-01-01"
            .dtpHAL.Text = "1900-01-01"
            .dtpHAR.Text = "1900-01-01"
            .dtpLastAgra.Text = "1900-01-01"
            .dtpLOPL.Text = "1900-01-01"
            .dtpLOPR.Text = "1900-01-01"
            .dtpRec1.Text = Date.Today.ToShortDateString

            .ShowDialog()
            .Dispose()
        End With

        'Jump to & Highlight the line created by the sub above and store the primary key in lPrimaryKey
        lPrimaryKey = -1
        lIndex2 = -1
        For Each row As DataGridViewRow In dgvAllSubjects.Rows()
            If lPrimaryKey < row.Cells(0).Value Then
                lPrimaryKey = row.Cells(0).Value
                lIndex2 = Val(row.Index)
            End If
        Next
        If lIndex2 <> -1 Then
            ' Column 1 is used for the current cell, the same column SubjectsIndexRecover falls
            ' back to.
            dgvAllSubjects.CurrentCell = dgvAllSubjects.Item(1, lIndex2)
        End If
        ' DoEvents lets the grid process the new current cell and repaint before the UI is marked
        ' ready.
        System.Windows.Forms.Application.DoEvents()
        SetUIReady("")
    End Sub

    ''' <summary>
    ''' Event: Button "Undelete subject"
    ''' </summary>
    ''' <remarks>Selected subjects will be activated by setting their active status to 1 in the database</remarks>
    Private Sub btnUndeleteSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndeleteSubject.Click
        ' Reactivates every subject touched by the selection by calling UnDeleteSubject with its
        ' column 0 key. It then reloads the grid and restores the saved cursor and scroll
        ' position. On a refresh error the position is not recovered.
        Dim szResult As String

        'Exit if there is no entry in the data grid
        If dgvAllSubjects.RowCount = 0 Then
            Exit Sub
        End If
        'Exit if there are no selected rows/cells
        If dgvAllSubjects.SelectedCells.Count < 1 Then
            Exit Sub
        End If

        SetUIBusy()

        With dgvAllSubjects
            'Select all rows which have at least one cell selected
            For Each cell As DataGridViewCell In dgvAllSubjects.SelectedCells
                dgvAllSubjects.Rows(cell.RowIndex).Selected = True
            Next
            'Set all selected subjects to active
            For Each row As DataGridViewRow In dgvAllSubjects.SelectedRows
                ' Each pass overwrites the snapshot, so the position restored later is that of the
                ' last row processed.
                SubjectsIndexSnapShot(row.Index)
                UnDeleteSubject(.Item(0, row.Index).Value.ToString)
            Next
            'Refresh grid
            szResult = RefreshData(False, -1)
            If szResult <> "" Then
                MsgBox(szResult, MsgBoxStyle.Critical, "SQL Error")
            Else
                SubjectsIndexRecover(True)
            End If
        End With

        SetUIReady("")

    End Sub

#Region "Delete Device"
    ''' <summary>
    ''' Event: Click in menu "Delete -> Cochlear Implant"
    ''' </summary>
    Private Sub btnDeleteCochlearImplant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCochlearImplant.Click
        DeleteCochlearImplant()
    End Sub
    ''' <summary>
    ''' Widens the cell selection to whole rows and calls DeleteDevice for each with the "implants"
    ''' table, the column 0 key and a label built from columns 1 and 2. The first non-empty result
    ''' jumps to fError, and rows deleted before it stay deleted. Otherwise the grid is refreshed.
    ''' The UI is set busy only inside DeleteDevice when a deletion is confirmed.
    ''' </summary>
    Private Sub DeleteCochlearImplant()
        Dim szSQLcommand As String
        Dim dgvTemp As DataGridView

        'Exit if there is no entry in the data grid
        'Exit if there are no selected rows/cells
        dgvTemp = dgvCochlearImplants
        If dgvTemp.RowCount = 0 Then
            Exit Sub
        End If
        If dgvTemp.SelectedCells.Count < 1 Then
            Exit Sub
        End If

        'Select all rows which have at least one cell selected
        For Each cell As DataGridViewCell In dgvTemp.SelectedCells
            dgvTemp.Rows(cell.RowIndex).Selected = True
        Next

        'Delete all selected devices
        For Each row As DataGridViewRow In dgvTemp.SelectedRows
            ' The label passed as szText is shown in DeleteDevice's confirmation and refusal
            ' messages.
            szSQLcommand = DeleteDevice(dgvTemp.Item(0, row.Index).Value.ToString, "implants", dgvTemp.Item(1, row.Index).Value.ToString & " " & dgvTemp.Item(2, row.Index).Value.ToString)
            If szSQLcommand <> "" Then
                ' szSQLcommand now holds DeleteDevice's returned text, for example "No valid
                ' device!" or the failing SQL, which the fError message shows.
                GoTo fError
            End If
        Next
        'Refresh grid
        szSQLcommand = RefreshData(False, -1)
        If szSQLcommand <> "" Then
            GoTo fError
        End If


        dgvTemp = Nothing
        SetUIReady("")
        Exit Sub

fError:
        MsgBox("An error occured when executing the following SQL command:" & vbCrLf & vbCrLf & szSQLcommand, MsgBoxStyle.Critical, "SQL Error")
        SetUIReady("")
    End Sub
    ''' <summary>
    ''' Event: Click in menu "Delete -> CI Processor"
    ''' </summary>
    Private Sub btnDeleteCIProcessor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCIProcessor.Click
        DeleteCIProcessor()
    End Sub
    ''' <summary>
    ''' Same flow as DeleteCochlearImplant, but it passes "processors" so DeleteDevice checks the
    ''' processor columns of subjects and deletes from that table.
    ''' </summary>
    Private Sub DeleteCIProcessor()
        Dim szSQLcommand As String
        Dim dgvTemp As DataGridView

        'Exit if there is no entry in the data grid
        'Exit if there are no selected rows/cells
        dgvTemp = dgvCIProcessors
        If dgvTemp.RowCount = 0 Then
            Exit Sub
        End If
        If dgvTemp.SelectedCells.Count < 1 Then
            Exit Sub
        End If

        'Select all rows which have at least one cell selected
        For Each cell As DataGridViewCell In dgvTemp.SelectedCells
            dgvTemp.Rows(cell.RowIndex).Selected = True
        Next

        'Delete all selected devices
        For Each row As DataGridViewRow In dgvTemp.SelectedRows
            szSQLcommand = DeleteDevice(dgvTemp.Item(0, row.Index).Value.ToString, "processors", dgvTemp.Item(1, row.Index).Value.ToString & " " & dgvTemp.Item(2, row.Index).Value.ToString)
            If szSQLcommand <> "" Then
                GoTo fError
            End If
        Next
        'Refresh grid
        szSQLcommand = RefreshData(False, -1)
        If szSQLcommand <> "" Then
            GoTo fError
        End If


        dgvTemp = Nothing
        SetUIReady("")
        Exit Sub

fError:
        MsgBox("An error occured when executing the following SQL command:" & vbCrLf & vbCrLf & szSQLcommand, MsgBoxStyle.Critical, "SQL Error")
        SetUIReady("")
    End Sub
#End Region

    ''' <summary>
    ''' Manual control that forces the ready state, for example after an action ended before
    ''' reaching SetUIReady.
    ''' </summary>
    Private Sub btnSetUIReady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetUIReady.Click
        SetUIReady("")
    End Sub
    Private Sub btnSetUIBusy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetUIBusy.Click
        SetUIBusy()
    End Sub
    ''' <summary>
    ''' Saves the current column, the first visible row and a row index into shared fields for
    ''' SubjectsIndexRecover. On an empty grid it returns at once and the previous snapshot is kept.
    ''' </summary>
    Private Sub SubjectsIndexSnapShot(Optional ByVal lRow As Integer = -1)
        If dgvAllSubjects.RowCount = 0 Then
            Exit Sub
        End If
        glRememberIndexColumn = dgvAllSubjects.CurrentCell.ColumnIndex
        glRememberIndexFirstRow = dgvAllSubjects.FirstDisplayedScrollingRowIndex
        ' With no row given (-1), the current cell's row is remembered.
        If lRow >= 0 Then
            glRememberIndexRow = lRow
        Else
            glRememberIndexRow = dgvAllSubjects.CurrentCell.RowIndex
        End If
    End Sub
    ''' <summary>
    ''' Restores the saved cursor, clamped to the rows that exist now. If the saved row is past the
    ''' end, the last row is used; if the saved cell is hidden, column 1 of that row is used.
    ''' Example: saved row 10 with 8 rows loaded puts the cursor on row 7.
    ''' </summary>
    Private Sub SubjectsIndexRecover(Optional ByVal bRecoverFirstRow As Boolean = False)
        With dgvAllSubjects
            ' Column 0 is never restored as the current column; the shared field itself is
            ' rewritten to 1.
            If (glRememberIndexColumn = 0) Then glRememberIndexColumn = 1
            If (.RowCount <= 0) Then Exit Sub
            If (.RowCount <= glRememberIndexRow) Then
                .CurrentCell = .Item(glRememberIndexColumn, .RowCount - 1)
            Else
                If (.Item(glRememberIndexColumn, glRememberIndexRow).Visible) Then
                    .CurrentCell = .Item(glRememberIndexColumn, glRememberIndexRow)
                Else
                    .CurrentCell = .Item(1, glRememberIndexRow)
                End If
            End If
            ' Scroll position is restored only on request and only if that row still exists; for
            ' example, a saved first row of 15 with 12 rows loaded is skipped.
            If (glRememberIndexFirstRow >= .RowCount) Then Exit Sub
            If bRecoverFirstRow Then .FirstDisplayedScrollingRowIndex = glRememberIndexFirstRow
        End With
    End Sub
    ''' <summary>
    ''' Double-clicking a device grid opens the same editor as the matching Edit button.
    ''' </summary>
    Private Sub dgvHearingAids_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvHearingAids.CellMouseDoubleClick
        EditHearingAid()
    End Sub
    Private Sub dgvCochlearImplants_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvCochlearImplants.CellMouseDoubleClick
        EditCochlearImplant()
    End Sub
    Private Sub dgvCIProcessors_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvCIProcessors.CellMouseDoubleClick
        EditCIProcessor()
    End Sub
    ''' <summary>
    ''' Toggling the checkbox reloads the data through RefreshData.
    ''' </summary>
    Private Sub ckbShowPrimaryKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbShowPrimaryKeys.CheckedChanged
        RefreshData(False, -1)
    End Sub
End Class

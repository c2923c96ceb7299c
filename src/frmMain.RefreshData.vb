Imports System.Data.SQLite
Imports System.IO

Partial Public Class frmMain

    ''' <summary>
    ''' Reloads the three device tables into their grids and into the combo boxes of frmSubject, and
    ''' runs the version check once per session. When bShort is False it also rebuilds the subject
    ''' grid from the subjects table, using the filter check boxes and the search box. It returns an
    ''' empty string on success or when it skips the work. Otherwise it returns a message for the
    ''' caller: the missing database path, or the SQL that failed. With bShort True the subject grid
    ''' and its sort are left as they are.
    ''' </summary>
    Public Function RefreshData(Optional bShort As Boolean = False, Optional rowIndex As Integer = -1) As String
        ' Nothing is touched until the form's initialisation flag is set, so calls made by control
        ' events during startup return at once with an empty string.
        If bInitialzed = False Then Return ""
        ' Start time for the duration written to the console at the end; only the successful path
        ' reaches that output.
        Dim watch As DateTime = Now

        If bShort = False Then
            ' Scroll bars are switched off while rows are cleared and added. Each exit that
            ' follows a full refresh sets them back to Both: the empty-filter return, the normal
            ' end and ErrorLabel.
            dgvAllSubjects.ScrollBars = ScrollBars.None
        End If

        ' An empty database path returns without any message.
        If DbFile = String.Empty Then Return ""

        ' A missing file selects the tab at index 2 and returns the message to the caller before
        ' any connection is opened.
        If Not My.Computer.FileSystem.FileExists(DbFile) Then
            tab_container.SelectTab(2)
            Return "Database file: " & DbFile.ToString & " is not existing or not available."
        End If

        ' Any database path containing "DUMMY" turns the form background light green. The colour
        ' is not reset here, so it stays for the rest of the session.
        If InStr(DbFile.ToString, "DUMMY") Then Me.BackColor = Color.LightGreen
        ' Reset visibility and information of items
        Dim i As Integer  ' index
        Dim j As Integer  ' index
        ' k counts the rows read from the current device table, starting at 1. After a read loop,
        ' k = 1 means the table returned no rows.
        Dim k As Integer = 1 ' counter
        ' Holds the text appended to the message returned from ErrorLabel, usually the SQL that
        ' failed.
        Dim sVerCheckMessage As String
        ' These three arrays turn a device value stored in a subject row into the display string
        ' "sortid: company model". The value is used as a 1-based position in the array, in the
        ' order the device query returned its rows.
        Dim sHearingAidModels As String() = Nothing
        Dim sCochlearImplantModels As String() = Nothing
        Dim sProcessorModels As String() = Nothing

        ' Sort dgvAllSubject
        Dim gbColumnWasSorted As Boolean
        Dim sort_col As DataGridViewColumn = Nothing
        ' Ascending unless the grid currently shows a descending sort.
        Dim sort_dir As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Ascending
        ' The current sort of the subject grid is captured before the grid is cleared, so the same
        ' column and direction can be applied again after filling. With no rows, gbColumnWasSorted
        ' stays False and the grid is later sorted by Last Name ascending. With rows but no sorted
        ' column, sort_col stays Nothing and no sort is applied.
        If bShort = False Then
            If Not dgvAllSubjects.RowCount <= 0 Then
                gbColumnWasSorted = True
                sort_col = dgvAllSubjects.SortedColumn
                If dgvAllSubjects.SortOrder = SortOrder.Descending Then
                    sort_dir = System.ComponentModel.ListSortDirection.Descending
                End If
            End If
        End If

        'OPEN DB
        Dim con As New SQLiteConnection()
        ' One connection and one command object serve every query in this method, so each reader
        ' must be closed before the command runs the next statement.
        con.ConnectionString = "Data Source=" & DbFile & ";"
        con.Open()

        ' SQLITE COMMAND
        Dim sql As SQLiteCommand
        sql = con.CreateCommand()
        Dim oReader As SQLiteDataReader

        ' Set up the columns of dgvAllSubjects
        If bShort = False Then
            With dgvAllSubjects
                ' Setting RowCount to 0 drops all rows before the 72 columns are redefined. Each
                ' column's Name is set to its header text, and later code finds cells by these
                ' names ("Type", "Gender", "Newsletter", "Phonetics Sessions"), so renaming a
                ' header also changes the lookup key. The index order here must match the column
                ' offsets used when the SELECT result is copied into the grid.
                .RowCount = 0
                .ColumnCount = 72
                .RowHeadersWidth = 21
                ' The grid and its default cell style both take the global font size.
                .Font = New Font(.Font.FontFamily, gsFontSize)
                .DefaultCellStyle.Font = .Font
                ' The search box uses the grid font size, but never less than 10 points, and is
                ' bold.
                txtSearch.Font = New Font(txtSearch.Font.FontFamily, Math.Max(gsFontSize, 10.0F), FontStyle.Bold)
                i = 0
                .Columns(i).HeaderText = "PK"
                .Columns(i).Name = .Columns(i).HeaderText
                ' Primary keys are shown only when both admin mode and the show-primary-keys
                ' option are checked.
                .Columns(i).Visible = ckbAdminMode.Checked And ckbShowPrimaryKeys.Checked
                .Columns(i).CellTemplate.Style.ForeColor = Color.FromArgb(192, 0, 0)
                ' With Long as the value type the grid sorts this column as numbers rather than
                ' text, so 9 comes before 10. Type ID and Phonetics ID are set up the same way.
                .Columns(i).ValueType = GetType(Long)
                i = i + 1
                .Columns(i).HeaderText = "Type"
                .Columns(i).Name = .Columns(i).HeaderText
                .Columns(i).Visible = True
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' In a DataGridView, freezing a column also freezes every column to its left. With
                ' Last Name frozen below, columns 0 to 4 stay in place during horizontal
                ' scrolling.
                .Columns(i).Frozen = True
                .Columns(i).CellTemplate.Style.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
                i = i + 1
                .Columns(i).HeaderText = "Type ID"
                .Columns(i).Name = .Columns(i).HeaderText
                .Columns(i).Visible = True
                .Columns(i).Frozen = True
                .Columns(i).CellTemplate.Style.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
                .Columns(i).ValueType = GetType(Long)
                i = i + 1
                .Columns(i).HeaderText = "Phonetics ID"
                .Columns(i).Name = .Columns(i).HeaderText
                .Columns(i).Visible = True
                .Columns(i).CellTemplate.Style.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
                .Columns(i).ValueType = GetType(Long)
                i = i + 1
                .Columns(i).HeaderText = "Last Name"
                .Columns(i).Name = .Columns(i).HeaderText
                .Columns(i).Visible = True
                .Columns(i).Frozen = True
                .Columns(i).CellTemplate.Style.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
                ' A one-pixel divider after Last Name marks the right edge of the frozen block.
                .Columns(i).DividerWidth = 1
                i = i + 1
                .Columns(i).HeaderText = "First Name"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Birthday"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Nationality"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Email Address"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Address"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "City"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Postal Code"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Country"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phone Private"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phone Private 2"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phone Office"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phone Office 2"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Fax"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Fax 2"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "How Recruited?"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Hearing Aid L"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Hearing Aid L Since"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Hearing Aid R"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Hearing Aid R Since"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Deaf L Since"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Surgery L (First)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Surgery Comment L (First)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Surgery L (Last)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Surgery Comment L (Last)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Implant L (First)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Implant L (Current)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Processor L (First)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Processor L (Current)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Deaf R Since"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Surgery R (First)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Surgery Comment R (First)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Surgery R (Last)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Surgery Comment R (Last)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Implant R (First)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Implant R (Current)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Processor R (First)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Processor R (Current)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Hearing Etiology"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Audiogram Date"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Audiogram L"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Audiogram R"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Impairments"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Ext. Studies"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Studies at CALMEVIA"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Comments"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Confidental Comments"
                ' Confidential comments are visible only in admin mode. All other subject columns
                ' start visible here and may be hidden later by the empty-column option, so every
                ' full refresh shows them again first.
                .Columns(i).Visible = ckbAdminMode.Checked
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Car License Nr"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "BIC/Bank"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "IBAN/Bank Account"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Education Comments"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Matlab Parameters"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Creation Date"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Modification Date"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Gender"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phonetics Records (Date)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phonetics Records (Age)"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Birthplace"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Smoker"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phonetics Sessions"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phonetics Project"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phonetics Additional Sessions"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Phonetics Comments"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Relatives"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Education"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Language/Dialect"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Newsletter"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
                .Columns(i).HeaderText = "Explorer Postfix"
                .Columns(i).Visible = True
                .Columns(i).Name = .Columns(i).HeaderText
                i = i + 1
            End With
        End If

        ' Set up the columns of the device grids
        With dgvHearingAids
            ' The three device grids share one five-column layout: PK, Company, Model, Description
            ' and Sort ID. PK and Sort ID are visible only in admin mode with the matching option.
            ' These grids are cleared on short calls as well, because their rows are reloaded
            ' below on every call.
            .RowCount = 0
            .ColumnCount = 5
            .RowHeadersWidth = 21
            .Columns(0).HeaderText = "PK"
            .Columns(0).Visible = ckbAdminMode.Checked And ckbShowPrimaryKeys.Checked
            .Columns(0).CellTemplate.Style.ForeColor = Color.FromArgb(192, 0, 0)
            .Columns(1).HeaderText = "Company"
            .Columns(2).HeaderText = "Model"
            .Columns(3).HeaderText = "Description"
            .Columns(4).HeaderText = "Sort ID"
            .Columns(4).ValueType = GetType(Long)
            ' Sort ID is typed as Long so that the admin view sorts it by number.
            .Columns(4).Visible = ckbAdminMode.Checked And ckbShowSortIDs.Checked
            .Columns(4).CellTemplate.Style.ForeColor = Color.FromArgb(192, 0, 0)
        End With
        With dgvCochlearImplants
            .RowCount = 0
            .ColumnCount = 5
            .RowHeadersWidth = 21
            .Columns(0).HeaderText = "PK"
            .Columns(0).Visible = ckbAdminMode.Checked And ckbShowPrimaryKeys.Checked
            .Columns(0).CellTemplate.Style.ForeColor = Color.FromArgb(192, 0, 0)
            .Columns(1).HeaderText = "Company"
            .Columns(2).HeaderText = "Model"
            .Columns(3).HeaderText = "Description"
            .Columns(4).HeaderText = "Sort ID"
            .Columns(4).ValueType = GetType(Long)
            .Columns(4).Visible = ckbAdminMode.Checked And ckbShowSortIDs.Checked
            .Columns(4).CellTemplate.Style.ForeColor = Color.FromArgb(192, 0, 0)
        End With
        With dgvCIProcessors
            .RowCount = 0
            .ColumnCount = 5
            .RowHeadersWidth = 21
            .Columns(0).HeaderText = "PK"
            .Columns(0).Visible = ckbAdminMode.Checked And ckbShowPrimaryKeys.Checked
            .Columns(0).CellTemplate.Style.ForeColor = Color.FromArgb(192, 0, 0)
            .Columns(1).HeaderText = "Company"
            .Columns(2).HeaderText = "Model"
            .Columns(3).HeaderText = "Description"
            .Columns(4).HeaderText = "Sort ID"
            .Columns(4).ValueType = GetType(Long)
            .Columns(4).Visible = ckbAdminMode.Checked And ckbShowSortIDs.Checked
            .Columns(4).CellTemplate.Style.ForeColor = Color.FromArgb(192, 0, 0)
        End With

        ' QUERY VERSIONS IN DB
        If gbVersionCheckDone = False Then
            ' Get recommended version
            sql.CommandText = "SELECT * FROM version WHERE description = 'recommended'"
            ' gbVersionCheckDone is set only after the whole check has finished. A failure that
            ' jumps to ErrorLabel leaves it unset, so the check runs again on the next call. A
            ' failing SELECT on the version table is reported with the update message.
            Try
                oReader = sql.ExecuteReader
            Catch ex As Exception
                sVerCheckMessage = "Your Version is NOT up to date, please get an UPDATE of SUBJECTS!" & vbNewLine & sql.CommandText
                GoTo ErrorLabel
            End Try
            Dim bfVersionCheckRecommdended As Boolean = False
            Dim txtVerRequiredNumbers As String = Nothing
            Dim txtVerRecommendedNumbers As String = Nothing
            While oReader.Read
                txtVerRecommendedMajor.Text = oReader.Item(1).ToString
                txtVerRecommendedMinor.Text = oReader.Item(2).ToString
                txtVerRecommendedBuild.Text = oReader.Item(3).ToString
                txtVerRecommendedRevision.Text = oReader.Item(4).ToString
                If CInt(oReader.Item(1).ToString) > My.Application.Info.Version.Major Then
                    bfVersionCheckRecommdended = True
                ElseIf CInt(oReader.Item(1).ToString) = My.Application.Info.Version.Major Then
                    If CInt(oReader.Item(2).ToString) > My.Application.Info.Version.Minor Then
                        bfVersionCheckRecommdended = True
                    ElseIf CInt(oReader.Item(2).ToString) = My.Application.Info.Version.Minor Then
                        If CInt(oReader.Item(3).ToString) > My.Application.Info.Version.Build Then
                            bfVersionCheckRecommdended = True
                        ElseIf CInt(oReader.Item(3).ToString) = My.Application.Info.Version.Build Then
                            If CInt(oReader.Item(4).ToString) > My.Application.Info.Version.Revision Then
                                bfVersionCheckRecommdended = True
                            End If
                        End If
                    End If
                End If

                txtVerRecommendedNumbers = oReader.Item(1).ToString & "." & oReader.Item(2).ToString & "." & oReader.Item(3).ToString & "." & oReader.Item(4).ToString
            End While
            oReader.Close()

            ' Get required version
            sql.CommandText = "SELECT * FROM version WHERE description = 'required'"
            Try
                oReader = sql.ExecuteReader
            Catch ex As Exception
                sVerCheckMessage = "Your Version is NOT up to date, please get an UPDATE of SUBJECTS!" & vbNewLine & sql.CommandText
                GoTo ErrorLabel
            End Try
            ' The same field-by-field comparison as above, made against the 'required' row. The
            ' result goes into the shared flag gbVersionBelowRequired, which this method only ever
            ' sets to True.
            While oReader.Read
                txtVerRequiredMajor.Text = oReader.Item(1).ToString
                txtVerRequiredMinor.Text = oReader.Item(2).ToString
                txtVerRequiredBuild.Text = oReader.Item(3).ToString
                txtVerRequiredRevision.Text = oReader.Item(4).ToString
                If CInt(oReader.Item(1).ToString) > My.Application.Info.Version.Major Then
                    gbVersionBelowRequired = True
                ElseIf CInt(oReader.Item(1).ToString) = My.Application.Info.Version.Major Then
                    If CInt(oReader.Item(2).ToString) > My.Application.Info.Version.Minor Then
                        gbVersionBelowRequired = True
                    ElseIf CInt(oReader.Item(2).ToString) = My.Application.Info.Version.Minor Then
                        If CInt(oReader.Item(3).ToString) > My.Application.Info.Version.Build Then
                            gbVersionBelowRequired = True
                        ElseIf CInt(oReader.Item(3).ToString) = My.Application.Info.Version.Build Then
                            If CInt(oReader.Item(4).ToString) > My.Application.Info.Version.Revision Then
                                gbVersionBelowRequired = True
                            End If
                        End If
                    End If
                End If

                ' Starts with a line break and a label so it can be appended straight after "Your
                ' version". It stays Nothing when no 'required' row exists, and then adds nothing
                ' to the concatenation.
                txtVerRequiredNumbers = vbNewLine & "Required version: " & vbTab & oReader.Item(1).ToString & "." & oReader.Item(2).ToString & "." & oReader.Item(3).ToString & "." & oReader.Item(4).ToString
            End While
            oReader.Close()

            ' Get update path from DB
            sql.CommandText = "SELECT value FROM preferences WHERE key = 'dirupdatesoftware'"
            Try
                oReader = sql.ExecuteReader
            Catch ex As Exception
                sVerCheckMessage = "Error when checking for update path in database." & vbNewLine & sql.CommandText
                GoTo ErrorLabel
            End Try
            ' The last returned row wins. If the key is missing, the text box and
            ' gDirUpdateSoftware keep their earlier values.
            While oReader.Read
                txtUpdatePath.Text = oReader.Item(0)
                gDirUpdateSoftware = oReader.Item(0)
            End While
            oReader.Close()

            ' Console output only: the running version followed by the recommended text and, when
            ' a 'required' row exists, the required text.
            Console.WriteLine("Your version: " & TStr(My.Application.Info.Version.Major) & "." & TStr(My.Application.Info.Version.Minor) & "." & TStr(My.Application.Info.Version.Build) & "." & TStr(My.Application.Info.Version.Revision) & vbNewLine & "Recommended version: " & txtVerRecommendedNumbers & txtVerRequiredNumbers)

            ' Below the required version the program always ends with End, whatever the user
            ' answers. Yes first opens the matching setup file through Explorer, or the update
            ' folder when that file does not exist. FileClose(1) is called on both branches before
            ' End.
            If gbVersionBelowRequired Then
                If MsgBox("WARNING: Your Subjects software is not up to date! " & _
                          "You MUST get an UPDATE before you edit subjects' details!" & vbNewLine & vbNewLine & _
                          "Your version: " & vbTab & TStr(My.Application.Info.Version.Major) & "." & TStr(My.Application.Info.Version.Minor) & "." & TStr(My.Application.Info.Version.Build) & "." & TStr(My.Application.Info.Version.Revision) & txtVerRequiredNumbers & vbNewLine & "Latest version: " & vbTab & txtVerRecommendedNumbers & vbNewLine & vbNewLine & _
                          "Do you want to get an update now? Pressing no will close the software!", _
                          MsgBoxStyle.YesNo + MsgBoxStyle.Critical, _
                          "Software version") = MsgBoxResult.Yes Then
                    ' Query update path from DB
                    sql.CommandText = "SELECT value FROM preferences WHERE key = 'dirupdatesoftware'"
                    Try
                        oReader = sql.ExecuteReader
                    Catch ex As Exception
                        sVerCheckMessage = sql.CommandText
                        GoTo ErrorLabel
                    End Try

                    ' Open the setup of the latest version, or the update directory if it is missing
                    While oReader.Read
                        Dim sUpdateDir As String = oReader.Item(0).ToString
                        Dim sSetupFile As String = sUpdateDir & "\Subjects_setup_" & txtVerRecommendedMajor.Text & "." & txtVerRecommendedMinor.Text & "." & txtVerRecommendedBuild.Text & "." & txtVerRecommendedRevision.Text & ".exe"
                        If File.Exists(sSetupFile) Then
                            Shell("explorer " & QuotedArgument(sSetupFile))
                        Else
                            Shell("explorer " & QuotedArgument(sUpdateDir), AppWinStyle.NormalFocus)
                        End If
                    End While
                    oReader.Close()
                    FileClose(1)
                    End
                Else
                    FileClose(1)
                    End
                End If
            ElseIf bfVersionCheckRecommdended Then
                ' At or above the required version but below the recommended one, the user
                ' chooses. Yes runs the setup directly, or opens the folder when the setup file is
                ' missing, and then ends the program. No lets the refresh continue normally.
                If MsgBox("WARNING: Your Subjects software is not up to date! It is recommended to get an UPDATE before you edit subjects' details!" & vbNewLine & vbNewLine & _
                          "Your version: " & vbTab & TStr(My.Application.Info.Version.Major) & "." & TStr(My.Application.Info.Version.Minor) & "." & TStr(My.Application.Info.Version.Build) & "." & TStr(My.Application.Info.Version.Revision) & vbNewLine & "Latest version: " & vbTab & txtVerRecommendedNumbers & vbNewLine & vbNewLine & _
                          "Do you want to get an update now?", _
                          MsgBoxStyle.YesNo + MsgBoxStyle.Critical, _
                          "Software version") = MsgBoxResult.Yes Then
                    ' Query update path from DB
                    sql.CommandText = "SELECT value FROM preferences WHERE key = 'dirupdatesoftware'"
                    Try
                        oReader = sql.ExecuteReader
                    Catch ex As Exception
                        sVerCheckMessage = sql.CommandText
                        GoTo ErrorLabel
                    End Try

                    ' Run the setup of the latest version, or open the update directory if it is missing
                    While oReader.Read
                        Dim sUpdateDir As String = oReader.Item(0).ToString
                        Dim sSetupFile As String = sUpdateDir & "\Subjects_setup_" & txtVerRecommendedMajor.Text & "." & txtVerRecommendedMinor.Text & "." & txtVerRecommendedBuild.Text & "." & txtVerRecommendedRevision.Text & ".exe"
                        If File.Exists(sSetupFile) Then
                            ' Unlike the required case, the installer itself is started, with
                            ' silent and relaunch arguments, instead of being opened through
                            ' Explorer.
                            Shell(QuotedArgument(sSetupFile) & " /SILENT /LaunchApp=True")
                        Else
                            Shell("explorer " & QuotedArgument(sUpdateDir), AppWinStyle.NormalFocus)
                        End If
                    End While
                    oReader.Close()
                    FileClose(1)
                    End
                End If
            Else

            End If
            ' Once this is set, later calls in the same session skip all version queries.
            gbVersionCheckDone = True
        End If

        If bShort = False Then
            'QUERY DATABASE FILES DIRECTORIES
            '--------------------------------
            ' dirmainexperiments
            If gszDirMainExperiments = "" Then
                ' Each directory preference is read only while its global is still empty, and
                ' later refreshes reuse the stored value. A missing key leaves the global empty,
                ' so the query runs again on every full refresh.
                sql.CommandText = "SELECT value FROM preferences WHERE key = 'dirmainexperiments'"
                Try
                    oReader = sql.ExecuteReader
                Catch ex As Exception
                    sVerCheckMessage = sql.CommandText
                    GoTo ErrorLabel
                End Try

                While oReader.Read
                    gszDirMainExperiments = oReader.Item(0).ToString
                    txtDirMainExperiments.Text = oReader.Item(0).ToString
                End While
                oReader.Close()
            End If
            ' dirmainexperimentsid
            If gszDirMainExperimentsID = "" Then
                sql.CommandText = "SELECT value FROM preferences WHERE key = 'dirmainexperimentsid'"
                Try
                    oReader = sql.ExecuteReader
                Catch ex As Exception
                    sVerCheckMessage = sql.CommandText
                    GoTo ErrorLabel
                End Try

                While oReader.Read
                    gszDirMainExperimentsID = oReader.Item(0).ToString
                    txtDirMainExperimentsID.Text = oReader.Item(0).ToString
                End While
                oReader.Close()
            End If
        End If

        ' GET CONTENT OF TABLES AND FILL DGV and all relevant InfoBoxes
        'GET HEARING AIDS
        ' LOOP: COMPANIES
        sql.CommandText = "SELECT * FROM hearingaids"
        ' The hearing-aid reader is opened here, before the loop, while the implant and processor
        ' readers are opened inside their own branches. Each pass ends with the Close below, so
        ' the three tables are read one after another on the same command.
        Try ' query hearingaids db
            oReader = sql.ExecuteReader
        Catch ex As Exception
            sVerCheckMessage = sql.CommandText
            GoTo ErrorLabel
        End Try

        ' Pass 0 reads hearing aids, pass 1 implants and pass 2 processors. Each pass clears its
        ' combo boxes on frmSubject, then fills the matching device array, grid and combos row by
        ' row. A table with no rows jumps to ErrorLabel with that query. The SelectedIndex = 0
        ' calls after the loop rely on this check.
        For i = 0 To 2
            If i = 0 Then ' companies
                frmSubject.cmbHAL.Items.Clear()
                frmSubject.cmbHAR.Items.Clear()
                k = 1 ' Set counter to 1
                While oReader.Read
                    ReDim Preserve sHearingAidModels(k - 1)
                    ' Format fields are {4} sort ID, {1} company and {2} model; {0} and {3} are
                    ' passed but not used. A row with sort ID 3, company X and model Y gives "3: X
                    ' Y".
                    sHearingAidModels(k - 1) = String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4))
                    ' Sort IDs below 10 get a leading space in the combo text, so single-digit
                    ' entries come before two-digit ones when compared as text. " 9: ..." sorts
                    ' before "10: ..." because a space comes before any digit. The array entry
                    ' above has no leading space.
                    If Val(oReader.Item(4)) < 10 Then
                        frmSubject.cmbHAL.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbHAR.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                    Else
                        frmSubject.cmbHAL.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbHAR.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                    End If
                    ' The grid was emptied above, so RowCount - 1 and k - 1 point at the same new
                    ' row. The two indexing styles here are interchangeable only while that holds.
                    dgvHearingAids.RowCount = dgvHearingAids.RowCount + 1
                    dgvHearingAids.Item(0, dgvHearingAids.RowCount - 1).Value = Int(oReader.Item(0).ToString)
                    dgvHearingAids.Item(1, dgvHearingAids.RowCount - 1).Value = oReader.Item(1).ToString
                    dgvHearingAids.Item(2, dgvHearingAids.RowCount - 1).Value = oReader.Item(2).ToString
                    ' Line breaks in the description become "-" so each row stays on one line; the
                    ' implant and processor grids below do the same.
                    dgvHearingAids.Item(3, k - 1).Value = Replace(oReader.Item(3).ToString, vbNewLine, "-")
                    dgvHearingAids.Item(4, k - 1).Value = Int(oReader.Item(4).ToString)

                    k = k + 1 ' Increase counter
                End While
                ' An empty table counts as an error, so no device combo box is ever left without
                ' items.
                If k = 1 Then
                    sVerCheckMessage = sql.CommandText
                    GoTo ErrorLabel
                End If
            ElseIf i = 1 Then ' cochlear implants
                frmSubject.cmbFIL.Items.Clear()
                frmSubject.cmbCIL.Items.Clear()
                frmSubject.cmbFIR.Items.Clear()
                frmSubject.cmbCIR.Items.Clear()
                sql.CommandText = "SELECT * FROM implants"
                Try ' query methode implants
                    oReader = sql.ExecuteReader
                Catch ex As Exception
                    oReader.Close()
                    sVerCheckMessage = sql.CommandText
                    GoTo ErrorLabel
                End Try

                k = 1
                While oReader.Read
                    ReDim Preserve sCochlearImplantModels(k - 1)
                    sCochlearImplantModels(k - 1) = String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4))
                    If Val(oReader.Item(4)) < 10 Then
                        frmSubject.cmbFIL.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbCIL.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbFIR.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbCIR.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                    Else
                        frmSubject.cmbFIL.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbCIL.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbFIR.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbCIR.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                    End If
                    ' Setting RowCount to k adds exactly one row per record, because k starts at 1
                    ' and the grid was cleared above.
                    dgvCochlearImplants.RowCount = k
                    dgvCochlearImplants.Item(0, k - 1).Value = Int(oReader.Item(0).ToString)
                    dgvCochlearImplants.Item(1, k - 1).Value = oReader.Item(1).ToString
                    dgvCochlearImplants.Item(2, k - 1).Value = oReader.Item(2).ToString
                    dgvCochlearImplants.Item(3, k - 1).Value = Replace(oReader.Item(3).ToString, vbNewLine, "-")
                    dgvCochlearImplants.Item(4, k - 1).Value = Int(oReader.Item(4).ToString)

                    k = k + 1 ' Increase counter
                End While
                If k = 1 Then
                    sVerCheckMessage = sql.CommandText
                    GoTo ErrorLabel
                End If
            ElseIf i = 2 Then ' cochlear implant processors
                frmSubject.cmbFPL.Items.Clear()
                frmSubject.cmbCPL.Items.Clear()
                frmSubject.cmbFPR.Items.Clear()
                frmSubject.cmbCPR.Items.Clear()
                ' QUERYING PROCESSORS
                sql.CommandText = "SELECT * FROM processors"
                Try ' query methode processors
                    oReader = sql.ExecuteReader
                Catch ex As Exception
                    sVerCheckMessage = sql.CommandText
                    GoTo ErrorLabel
                End Try

                k = 1
                While oReader.Read
                    ReDim Preserve sProcessorModels(k - 1)
                    sProcessorModels(k - 1) = String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4))
                    If Val(oReader.Item(4)) < 10 Then ' Sorting part 1/2: < 10, Sorting part 2/2: > 10 ...
                        frmSubject.cmbFPL.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbFPR.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbCPL.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbCPR.Items.Add(String.Format(" {4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                    Else
                        frmSubject.cmbFPL.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbFPR.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbCPL.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                        frmSubject.cmbCPR.Items.Add(String.Format("{4}: {1} {2}", oReader.Item(0), oReader.Item(1), oReader.Item(2), oReader.Item(3), oReader.Item(4)))
                    End If
                    dgvCIProcessors.RowCount = k
                    dgvCIProcessors.Item(0, k - 1).Value = Int(oReader.Item(0).ToString)
                    dgvCIProcessors.Item(1, k - 1).Value = oReader.Item(1).ToString
                    dgvCIProcessors.Item(2, k - 1).Value = oReader.Item(2).ToString
                    dgvCIProcessors.Item(3, k - 1).Value = Replace(oReader.Item(3).ToString, vbNewLine, "-")
                    dgvCIProcessors.Item(4, k - 1).Value = Int(oReader.Item(4).ToString)

                    k = k + 1 ' Increase counter
                End While
                If k = 1 Then
                    sVerCheckMessage = sql.CommandText
                    GoTo ErrorLabel
                End If
            End If

            ' Closes the reader of the current pass before the next pass assigns oReader again.
            oReader.Close()
        Next

        ' Set default values to all combo boxes
        With frmSubject
            ' Index 0 is valid for every combo box because each device table returned at least one
            ' row above.
            .cmbHAL.SelectedIndex = 0
            .cmbHAR.SelectedIndex = 0
            .cmbFIL.SelectedIndex = 0
            .cmbCIL.SelectedIndex = 0
            .cmbFIR.SelectedIndex = 0
            .cmbCIR.SelectedIndex = 0
            .cmbFPL.SelectedIndex = 0
            .cmbFPR.SelectedIndex = 0
            .cmbCPL.SelectedIndex = 0
            .cmbCPR.SelectedIndex = 0
        End With

        ' Get all subjects
        If bShort = False Then ' Do the following element only if query was not triggered by deleteSubject
            ' The type filter is built as SQL text. With NH and CI checked and bilateral selected,
            ' after the wrapping below it becomes (type = 'NH' OR (type = 'CI' AND currentimplantl
            ' > 2  AND currentimplantr > 2)). The CI part always gets its own parentheses, so its
            ' implant conditions apply only to CI rows.
            Dim sConditionType As String = Nothing

            If ckbShowNH.Checked Then
                sConditionType = sConditionType & "type = 'NH'"
            End If
            If ckbShowCI.Checked Then
                If sConditionType = vbNullString Then
                    sConditionType = "(type = 'CI'"
                Else
                    sConditionType = sConditionType & " OR " & "(type = 'CI'"
                End If

                If ckbBiLat.Checked Then
                    ' Bilateral requires both current implant values to be above 2.
                    sConditionType = sConditionType & " AND currentimplantl > 2 " & " AND currentimplantr > 2"
                ElseIf ckbUniLat.Checked Then
                    ' Unilateral requires at least one side above 2 and at least one side at or
                    ' below 2, which means exactly one side is above 2.
                    sConditionType = sConditionType & " AND (currentimplantl > 2 " & " OR currentimplantr > 2) AND (currentimplantl <= 2 " & " OR currentimplantr <= 2)"
                End If

                sConditionType = sConditionType & ")"
            End If
            If ckbShowHI.Checked Then
                If sConditionType = vbNullString Then
                    sConditionType = "type = 'HI'"
                Else
                    sConditionType = sConditionType & " OR " & "type = 'HI'"
                End If
            End If

            ' With no type selected there is nothing to query. The grid stays empty because it was
            ' cleared above; scroll bars are restored and the connection is closed before
            ' returning.
            If sConditionType = vbNullString Then
                dgvAllSubjects.ScrollBars = ScrollBars.Both
                con.Close()
                Return ""
            End If
            ' Wrapping the OR chain makes each AND condition added below apply to every selected
            ' type.
            sConditionType = "(" & sConditionType & ")" ' Encapsulate Condition text

            If Not ckbInactive.Checked Then
                ' Only statuses that begin with "active" pass. "inactive" does not match the
                ' pattern because it begins with "in".
                sConditionType = sConditionType & " AND status LIKE 'active%'"
            End If

            If ckbNewsletter.Checked Then
                ' The Newsletter column below uses the same rule: no "nonewsletter" in the status
                ' and a non-empty email address.
                sConditionType = sConditionType & " AND status NOT LIKE '%nonewsletter%' AND emailadress <> ''"
            End If

            If ckbPhonetics.Checked Then
                sConditionType = sConditionType & " AND phoneticsid <> ''"
            End If

            ' Gender is filtered only when exactly one of the two boxes is checked; both or
            ' neither add no gender condition.
            If ckbM.Checked And Not ckbF.Checked Then
                sConditionType = sConditionType & " AND gender = 1"
            End If
            If ckbF.Checked And Not ckbM.Checked Then
                sConditionType = sConditionType & " AND gender = 2"
            End If

            ' The SELECT returns 73 fields (0 to 72) for a grid of 72 columns. Field 54 (valid)
            ' has no column of its own, and field 57 (status) only feeds the Newsletter column.
            ' Later fields are therefore written one or two columns to the left, and those offsets
            ' depend on the field order here.
            sql.CommandText = "SELECT dbid,type,typeid,phoneticsid,lastname,firstname,birthday,nationality,emailadress,adress,city,postalcode,country,phonepriv1,phonepriv2,phoneoff1,phoneoff2,fax1,fax2,howrecruited,hal,haldate,har,hardate,deafldate,firstopldate,firstoplcomment,lastopldate,lastoplcomment,firstimplantl,currentimplantl,firstprocl,currentprocl,deafrdate,firstoprdate,firstoprcomment,lastoprdate,lastoprcomment,firstimplantr,currentimplantr,firstprocr,currentprocr,etiology,lastagra,agral,agrar,otherimpairments,extstudies,aristudies,comments,confidentalcomments,carlicense,banknr,accountnr,valid,education,matlabparameters,status,createddate,modifieddate,gender,recordsdate,agerecords,birthplace,smoker,phoneticsflags,phoneticsproject,records2,phoneticscomments,relatives,education2,language,explorerpostfix FROM subjects where " & sConditionType & ";"

            Try
                oReader = sql.ExecuteReader
            Catch ex As Exception
                sVerCheckMessage = sql.CommandText
                GoTo ErrorLabel
            End Try

            ' GET DETAILED LIST OF USERS FROM DB AND CHECK FILTER CONDITIONS point by point...
            Dim bSubjectFilteredFromTextSearchBox As Boolean
            ' For each record, bSTVisibility stays True until the grid row has been added, so a
            ' row is created only when the first value is actually written. bDelVisibility marks
            ' rows to show in grey.
            Dim bSTVisibility As Boolean
            Dim bDelVisibility As Boolean
            While oReader.Read
                bSubjectFilteredFromTextSearchBox = False
                bSTVisibility = True
                bDelVisibility = False
                ' CHECK IF THE ELEMENTS IN THE LINE MAKE A VALID ENTRY...
                If ckbInactive.Checked And InStr(oReader.Item(57).ToString, "inactive") Then
                    ' When inactive subjects are included, any status containing "inactive" turns
                    ' the row grey once its PK cell is written.
                    bDelVisibility = True
                End If
                If bShort = False Then ' If query was not triggered by deleteSubject
                    ' A record passes when field 54 is NULL or positive, or whenever deleted
                    ' subjects are included. Records that pass with NULL or 0 get "* " before
                    ' their type further down.
                    If IsDBNull(oReader.Item(54)) Or (Not IsDBNull(oReader.Item(54)) AndAlso Val(oReader.Item(54)) > 0) Or ckbIncludeDeletedSubjects.Checked = True Then
                        Try ' As the search for key works even when...
                            ' Cross check if anywhere in subject-array is the current key...
                            If txtSearch.Text <> "" And bSubjectFilteredFromTextSearchBox = False Then
                                ' When the search box has text, the record starts out hidden and
                                ' is shown only if every search word is found in some field.
                                bSubjectFilteredFromTextSearchBox = True
                                ' Line breaks count as spaces when the text is split into words.
                                ' For example, "abc 1980" needs one field containing "abc" and one
                                ' field, possibly the same, containing "1980".
                                Dim searchWords As String() = Split(Replace(Replace(txtSearch.Text, vbNewLine, " "), vbLf, " "), " ")

                                Dim mySearchFoundCounter As Integer = 0
                                ' Fields 1 to 72 are scanned for each word, and the counter rises
                                ' at most once per word, on the first matching field. Field 0 (PK)
                                ' is never searched.
                                For j = 0 To searchWords.Length - 1
                                    ' do all relevant checks for the item in the search string
                                    ' I. using the basic entries (from column 1 to ..., restricted to the user)
                                    For i = 1 To dgvAllSubjects.ColumnCount
                                        ' skip if Nothing in cell
                                        If IsDBNull(oReader.Item(i)) Then
                                            Continue For
                                        End If
                                        ' Do different things depending on the type of entry
                                        Dim sRAW As String = Nothing
                                        ' Device fields are searched through their display
                                        ' strings, so a word can match a company or model name and
                                        ' not just the stored number.
                                        If i = 20 Or i = 22 Then ' those 2 column refer to hearling aids
                                            sRAW = sHearingAidModels(CInt(oReader.Item(i)) - 1)
                                        ElseIf i = 29 Or i = 30 Or i = 38 Or i = 39 Then ' those 4 column refer to cochlear implants
                                            sRAW = sCochlearImplantModels(CInt(oReader.Item(i)) - 1)
                                        ElseIf i = 31 Or i = 32 Or i = 40 Or i = 41 Then ' those 4 column refer to cochlear implant processors
                                            sRAW = sProcessorModels(CInt(oReader.Item(i)) - 1)
                                        ElseIf i = 60 Then ' gender
                                            ' Gender is tested bit by bit on its numeric value. A
                                            ' value with bit 2 set gives "female"; otherwise bit 1
                                            ' gives "male".
                                            If oReader.Item(i).ToString And 1 Then ' Gender 1
                                                sRAW = "male"
                                            End If
                                            If oReader.Item(i).ToString And 2 Then ' Gender 2
                                                sRAW = "female"
                                            End If
                                        ElseIf i = 65 Then ' Phonetics sessions
                                            ' Each set bit of the sessions flags appends its
                                            ' label, separated by ", ". Labels appear in the order
                                            ' of these checks, not in bit order: bit 128 is tested
                                            ' after 512, and bit 64 last. A value of 9 (1 + 8)
                                            ' gives the labels for bits 1 and 8.
                                            If oReader.Item(i).ToString And 1 Then ' nachsprechen
                                                AppendToString(sRAW, "Nachsprechen", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 2 Then ' Eberhard
                                                AppendToString(sRAW, "Eberhard", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 4 Then ' Uafaelle
                                                AppendToString(sRAW, "Unfälle", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 8 Then ' Nordwind
                                                AppendToString(sRAW, "Nordwind", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 16 Then ' Geisterfahrer
                                                AppendToString(sRAW, "Geisterfahrer", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 32 Then ' PV-Saetze
                                                AppendToString(sRAW, "PV-Sätze", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 256 Then ' Spontansprache
                                                AppendToString(sRAW, "Spontansprache", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 512 Then ' Bilderbuch
                                                AppendToString(sRAW, "Bilderbuch", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 128 Then ' Northwind
                                                AppendToString(sRAW, "Northwind", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 1024 Then ' Berlin
                                                AppendToString(sRAW, "Berlin", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 2048 Then ' Karawane
                                                AppendToString(sRAW, "Karawane", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 4096 Then ' Vokal A
                                                AppendToString(sRAW, "Vokal A", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 64 Then ' EGG
                                                AppendToString(sRAW, "EGG", ", ", False)
                                            End If
                                        ElseIf i = 70 Then ' Education
                                            ' Only one education label is kept, because each
                                            ' matching bit overwrites the one before. The highest
                                            ' of the four set bits wins: a value of 3 gives "A
                                            ' Levels", and 9 gives "Compulsory School".
                                            If oReader.Item(i).ToString And 1 Then ' Academic Degree
                                                sRAW = "Academic Degree"
                                            End If
                                            If oReader.Item(i).ToString And 2 Then ' A Levels
                                                sRAW = "A Levels"
                                            End If
                                            If oReader.Item(i).ToString And 4 Then ' Apprenticeship
                                                sRAW = "Apprenticeship"
                                            End If
                                            If oReader.Item(i).ToString And 8 Then ' Compulsory School
                                                sRAW = "Compulsory School"
                                            End If
                                        Else
                                            sRAW = oReader.Item(i).ToString
                                        End If

                                        ' Both the field text and the search word lose spaces,
                                        ' "/", "+", "-", "," and "." before a case-insensitive
                                        ' substring test. So "1234567" finds "+12 345/67", and
                                        ' "ab.c" finds "A-BC".
                                        If InStr(Replace(Replace(Replace(Replace(Replace(Replace(sRAW, " ", ""), "/", ""), "+", ""), "-", ""), ",", ""), ".", ""), Replace(Replace(Replace(Replace(Replace(Replace(searchWords(j), " ", ""), "/", ""), "+", ""), "-", ""), ",", ""), ".", ""), Microsoft.VisualBasic.CompareMethod.Text) > 0 Then
                                            mySearchFoundCounter = mySearchFoundCounter + 1
                                            Exit For
                                        End If
                                    Next
                                    ' Once every word has been found, the word loop ends and the
                                    ' record is no longer hidden. Otherwise the flag stays True
                                    ' and no row is added.
                                    If mySearchFoundCounter = searchWords.Length Then
                                        bSubjectFilteredFromTextSearchBox = False
                                        Exit For
                                    End If
                                Next
                            End If

                            ' II. using the basic entries (from column 1 to ..., restricted to the user)
                            With dgvAllSubjects
                                ' The copy loop runs over fields 0 to 72 because ColumnCount is 72
                                ' and the bound is inclusive. It does nothing for records hidden
                                ' by the search. NULL and empty fields are skipped, so those cells
                                ' stay empty.
                                For i = 0 To dgvAllSubjects.ColumnCount
                                    If bSubjectFilteredFromTextSearchBox = False Then
                                        If IsDBNull(oReader.Item(i)) Then
                                            Continue For
                                        End If

                                        If String.Format("{0}", oReader.Item(i)) = "" Then
                                            Continue For
                                        End If

                                        ' The grid row is added at the first non-empty field, and
                                        ' every later write targets RowCount - 1. A record whose
                                        ' fields are all empty produces no row.
                                        If bSTVisibility Then
                                            bSTVisibility = False
                                            .Rows.Add()
                                        End If
                                        ' prepare query result here:
                                        If i = 0 Then ' DBID (=PK)
                                            ' Int() keeps the PK numeric to match the column's
                                            ' Long type. The grey row colour is applied when the
                                            ' PK is written.
                                            .Item(i, .RowCount - 1).Value = Int(String.Format("{0}", oReader.Item(i)))
                                            If bDelVisibility Then
                                                dgvAllSubjects.Rows(.RowCount - 1).DefaultCellStyle.ForeColor = Color.DimGray
                                            End If
                                        ElseIf i = 1 Then ' Type
                                            ' Records whose field 54 is NULL or 0 get "* " before
                                            ' their type.
                                            If IsDBNull(oReader.Item(54)) Or (Not IsDBNull(oReader.Item(54)) AndAlso Val(oReader.Item(54)) = 0) Then
                                                .Item("Type", .RowCount - 1).Value = "* " & String.Format("{0}", oReader.Item(i))
                                            Else
                                                .Item("Type", .RowCount - 1).Value = String.Format("{0}", oReader.Item(i))
                                            End If
                                        ElseIf i = 2 Then ' Type ID
                                            dgvAllSubjects.Item("Type ID", dgvAllSubjects.RowCount - 1).Value = Int(String.Format("{0}", oReader.Item(i)))
                                        ElseIf i = 20 Or i = 22 Then ' those 2 column refer to hearling aids
                                            ' IF THE ITEM IS HAR OR HAL THE DIGITS HAVE TO BE PAYED ATTENTION TO...
                                            If Strings.Right(String.Format("{0}", sHearingAidModels(CInt(oReader.Item(i)) - 1)), 4) = "N/A " Then
                                            Else
                                                ' Device fields look up their display string by
                                                ' position (value - 1). A value outside the array
                                                ' raises an exception, which is caught below.
                                                ' Strings ending in "N/A " are left blank: company
                                                ' "N/A" with an empty model formats as "1: N/A ",
                                                ' whose last four characters match.
                                                .Item(i, .RowCount - 1).Value = String.Format("{0}", sHearingAidModels(CInt(oReader.Item(i)) - 1))
                                            End If
                                        ElseIf i = 29 Or i = 30 Or i = 38 Or i = 39 Then ' those 4 column refer to cochlear implants
                                            If Strings.Right(String.Format("{0}", sCochlearImplantModels(CInt(oReader.Item(i)) - 1)), 4) = "N/A " Then
                                            Else
                                                .Item(i, .RowCount - 1).Value = String.Format("{0}", sCochlearImplantModels(CInt(oReader.Item(i)) - 1))
                                            End If
                                        ElseIf i = 31 Or i = 32 Or i = 40 Or i = 41 Then ' those 4 column refer to cochlear implant processors
                                            If Strings.Right(String.Format("{0}", sProcessorModels(CInt(oReader.Item(i)) - 1)), 4) = "N/A " Then
                                            Else
                                                .Item(i, .RowCount - 1).Value = String.Format("{0}", sProcessorModels(CInt(oReader.Item(i)) - 1))
                                            End If
                                        ElseIf String.Format("{0}", oReader.Item(i)) = "1900-01-01" Then ' standard day
                                            Continue For
                                        ElseIf i = 42 Or i = 44 Or i = 45 Or i = 46 Or i = 47 Or i = 48 Or i = 49 Then ' purge nonvisible linebreaks from text...
                                            ' Line breaks in these free-text fields become "-" so
                                            ' each row keeps one line in the grid.
                                            .Item(i, .RowCount - 1).Value = Replace(String.Format("{0}", oReader.Item(i)), vbNewLine, "-")
                                        ElseIf i = 56 Then ' matlab parameters
                                            dgvAllSubjects.Item("Matlab Parameters", dgvAllSubjects.RowCount - 1).Value = Replace(String.Format("{0}", oReader.Item(i)), vbNewLine, "-")
                                        ElseIf i = 6 Or i = 21 Or i = 23 Or i = 24 Or i = 25 Or i = 27 Or i = 33 Or i = 34 Or i = 36 Or i = 43 Then
                                            ' BIRTHDAY, CREATED DATE, MODIFIED DATE
                                            If ckbDatesSortable.Checked Then
                                                ' With the sortable option on, a date containing a
                                                ' dot is parsed by CDate using the current culture
                                                ' and written as yyyy-MM-dd. Under a day.month.year
                                                ' culture, "24.12.1980" becomes "1980-12-24", which
                                                ' sorts correctly as text. Text without a dot is
                                                ' kept as stored. With the option off, VB's Format
                                                ' is applied with the named "Short Date" style.
                                                If InStr(String.Format("{0}", oReader.Item(i)), ".") Then
                                                    .Item(i, .RowCount - 1).Value = CDate(String.Format("{0}", oReader.Item(i))).ToString("yyyy-MM-dd")
                                                Else
                                                    .Item(i, .RowCount - 1).Value = String.Format("{0}", oReader.Item(i))
                                                End If
                                            Else
                                                .Item(i, .RowCount - 1).Value = Format(String.Format("{0}", oReader.Item(i)), "Short Date")
                                            End If
                                        ElseIf i = 58 Or i = 59 Then ' RECORDS DATE, AGERECORDS (Skip RECORDS FLAG and RECORDS2 columns later on...)
                                            If ckbDatesSortable.Checked Then
                                                ' Creation and modification dates move two columns
                                                ' left (58 to 56, 59 to 57), past the fields that
                                                ' have no column of their own. They are not parsed
                                                ' with CDate.
                                                .Item(i - 2, .RowCount - 1).Value = String.Format("{0}", oReader.Item(i))
                                            Else
                                                .Item(i - 2, .RowCount - 1).Value = Format(String.Format("{0}", oReader.Item(i)), "Short Date")
                                            End If
                                        ElseIf i = 54 Then ' Just make sure that the deleted flag is not shown as write to the file but serparately in Type...
                                            ' Field 54 is never written to a cell; its only
                                            ' visible effect is the "* " type prefix.
                                            Continue For
                                        ElseIf i = 57 Then ' STATUS
                                            ' Newsletter is derived from the status together with
                                            ' the email in field 8. A NULL or empty status skips
                                            ' this branch, leaving the Newsletter cell empty
                                            ' rather than "no".
                                            If InStr(oReader.Item(i).ToString, "nonewsletter") < 1 And oReader.Item(8).ToString <> "" Then
                                                dgvAllSubjects.Item("Newsletter", dgvAllSubjects.RowCount - 1).Value = "yes"
                                            Else
                                                dgvAllSubjects.Item("Newsletter", dgvAllSubjects.RowCount - 1).Value = "no"
                                            End If
                                        ElseIf i = 54 Or i = 55 Then ' purge nonvisible linebreaks from text...
                                            ' Only field 55 reaches this branch, because 54 is
                                            ' caught above. It lands in column 54, Education
                                            ' Comments, trimmed and with line breaks replaced.
                                            dgvAllSubjects.Item(i - 1, dgvAllSubjects.RowCount - 1).Value = Trim(Replace(String.Format("{0}", oReader.Item(i)), vbNewLine, "-"))
                                        ElseIf i = 60 Then ' Gender
                                            ' Unlike the search, the display maps only the exact
                                            ' values "1" and "2"; any other gender value leaves
                                            ' the cell empty.
                                            Dim tmp As String
                                            tmp = String.Format("{0}", oReader.Item(i))
                                            If tmp = "1" Then ' Gender 1
                                                dgvAllSubjects.Item("Gender", dgvAllSubjects.RowCount - 1).Value = "male"
                                            ElseIf tmp = "2" Then ' Gender 2
                                                dgvAllSubjects.Item("Gender", dgvAllSubjects.RowCount - 1).Value = "female"
                                            End If
                                        ElseIf i = 67 Or i = 68 Then
                                            ' Fields 67 and 68 move two columns left, to Phonetics
                                            ' Additional Sessions and Phonetics Comments, with
                                            ' line breaks replaced.
                                            .Item(i - 2, .RowCount - 1).Value = Replace(String.Format("{0}", oReader.Item(i)), vbNewLine, "-")
                                        ElseIf i = 65 Then ' Phonetics sessions
                                            ' The same bit-to-label decoding as in the search,
                                            ' written into the Phonetics Sessions column.
                                            Dim allTogether As String = ""
                                            If oReader.Item(i).ToString And 1 Then ' nachsprechen
                                                AppendToString(allTogether, "Nachsprechen", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 2 Then ' Eberhard
                                                AppendToString(allTogether, "Eberhard", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 4 Then ' Uafaelle
                                                AppendToString(allTogether, "Unfälle", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 8 Then ' Nordwind
                                                AppendToString(allTogether, "Nordwind", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 16 Then ' Geisterfahrer
                                                AppendToString(allTogether, "Geisterfahrer", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 32 Then ' PV-Saetze
                                                AppendToString(allTogether, "PV-Sätze", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 256 Then ' Spontansprache
                                                AppendToString(allTogether, "Spontansprache", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 512 Then ' Bilderbuch
                                                AppendToString(allTogether, "Bilderbuch", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 128 Then ' Northwind
                                                AppendToString(allTogether, "Northwind", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 1024 Then ' Berlin
                                                AppendToString(allTogether, "Berlin", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 2048 Then ' Karawane
                                                AppendToString(allTogether, "Karawane", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 4096 Then ' Vokal A
                                                AppendToString(allTogether, "Vokal A", ", ", False)
                                            End If
                                            If oReader.Item(i).ToString And 64 Then ' EGG
                                                AppendToString(allTogether, "EGG", ", ", False)
                                            End If
                                            dgvAllSubjects.Item("Phonetics Sessions", dgvAllSubjects.RowCount - 1).Value = allTogether
                                        ElseIf i = 70 Then ' Education
                                            ' The same decoding as in the search, where the last
                                            ' matching bit wins.
                                            Dim allTogether As String = ""
                                            If oReader.Item(i).ToString And 1 Then ' Academic Degree
                                                allTogether = "Academic Degree"
                                            End If
                                            If oReader.Item(i).ToString And 2 Then ' A Levels
                                                allTogether = "A Levels"
                                            End If
                                            If oReader.Item(i).ToString And 4 Then ' Apprenticeship
                                                allTogether = "Apprenticeship"
                                            End If
                                            If oReader.Item(i).ToString And 8 Then ' Compulsory School
                                                allTogether = "Compulsory School"
                                            End If
                                            dgvAllSubjects.Item("Education", dgvAllSubjects.RowCount - 1).Value = allTogether
                                        ElseIf i >= 72 Then
                                            ' Only field 72 reaches this branch. It moves one
                                            ' column left into column 71, Explorer Postfix,
                                            ' because column 70 is filled from the status as
                                            ' Newsletter.
                                            dgvAllSubjects.Item(i - 1, dgvAllSubjects.RowCount - 1).Value = String.Format("{0}", oReader.Item(i))
                                        ElseIf i > 60 Then
                                            ' The remaining fields after gender move two columns
                                            ' left; for example, field 63 goes to column 61,
                                            ' Birthplace.
                                            .Item(i - 2, .RowCount - 1).Value = String.Format("{0}", oReader.Item(i))
                                        Else
                                            ' Fields up to 53 that need no conversion use their
                                            ' own index as the column index.
                                            .Item(i, .RowCount - 1).Value = String.Format("{0}", oReader.Item(i))
                                        End If
                                    End If
                                Next
                            End With
                        Catch ex As Exception
                            ' The message reports i - 1 as the column. This covers any failure
                            ' while reading, converting or writing the record, including a device
                            ' value outside its array.
                            sVerCheckMessage = sql.CommandText & vbNewLine & "(Column " & TStr(i - 1) & ")"
                            GoTo ErrorLabel
                        End Try
                    End If
                End If
            End While

            oReader.Close()
            sql.Dispose()
            con.Close()

            ' Sort dgvAllSubject
            If gbColumnWasSorted = False Then
                ' The default sort is Last Name ascending, since sort_dir still has its initial
                ' value. It is used when the grid was empty before this call.
                sort_col = dgvAllSubjects.Columns.Item("Last Name")
            End If
            If sort_col IsNot Nothing Then dgvAllSubjects.Sort(sort_col, sort_dir)

            'Selectively make all empty columns invisible (ckbHideEmptyCols.Checked)
            If ckbHideEmptyCols.Checked Then
                'Start at column 3
                For iCol As Integer = 3 To dgvAllSubjects.ColumnCount - 1
                    ' From index 3 on, a column is hidden when no row has a non-empty value in it.
                    ' PK, Type and Type ID keep the visibility set at the start.
                    Dim bIsColumnEmpty As Boolean = True

                    For iRow As Integer = 0 To dgvAllSubjects.RowCount - 1
                        If dgvAllSubjects.Rows(iRow).Cells(iCol).Value IsNot Nothing Then
                            If dgvAllSubjects.Rows(iRow).Cells(iCol).Value.ToString <> "" Then
                                bIsColumnEmpty = False
                                Exit For
                            End If
                        End If
                    Next
                    If bIsColumnEmpty Then
                        dgvAllSubjects.Columns.Item(iCol).Visible = False
                    End If
                Next
            End If

            ' Width adjustment and the bottom info text run after sorting and hiding, so they work
            ' on the final layout.
            SetOptimalColumnWidth()
            InfoBottomText(False)

            ' Enable Edit Subject button if subjects are available
            If dgvAllSubjects.RowCount = 0 Then
                ' The edit button is enabled only when rows exist, and then it follows the add
                ' button's enabled state.
                btnEditSubject.Enabled = False
            Else
                btnEditSubject.Enabled = btnAddSubject.Enabled
            End If

            dgvAllSubjects.ScrollBars = ScrollBars.Both
        End If

        ' Both the full and the short path reach this point; on a short call this is where the
        ' command and connection are released.
        sql.Dispose()
        con.Close()
        Dim stopTime As DateTime = Now
        Dim elapsedTime As TimeSpan = stopTime.Subtract(watch)
        ' Elapsed time in seconds with three decimals, for example "0.250 s".
        Console.WriteLine("# Refresh Data Time: " & elapsedTime.TotalSeconds.ToString("0.000") & " s")
        Return ""

ErrorLabel:
        ' SQL and row failures after the connection is opened end here. Scroll bars are restored,
        ' the connection is closed, and the failing SQL is returned for display, plus the column
        ' for row errors.
        dgvAllSubjects.ScrollBars = ScrollBars.Both

        con.Close()

        Return "An error occured when executing the following SQL command:" & vbNewLine & vbNewLine & sVerCheckMessage
    End Function

    Private Shared Function QuotedArgument(value As String) As String
        ' Removes any double quotes from the value and wraps it in one pair, so a path with spaces
        ' reaches the shell as a single argument: C:\My Dir\a.exe becomes "C:\My Dir\a.exe".
        Return """" & value.Replace("""", "") & """"
    End Function

End Class

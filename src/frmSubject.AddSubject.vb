Imports System.Data.SQLite
Partial Public Class frmSubject

    Private Sub btnAddSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSubject.Click
        AddSubject()
    End Sub
    Private Sub btnUpdateSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateSubject.Click
        UpdateSubject()
    End Sub
    ''' <summary>
    ''' The window comes back where it was closed, and shows the current age.
    ''' </summary>
    Private Sub frmSubject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Options.grectAddSubject.Width > 0 Then
            Me.SetBounds(Options.grectAddSubject.Left, Options.grectAddSubject.Top, Options.grectAddSubject.Width, Options.grectAddSubject.Height)
        End If
        UpdateAge()
    End Sub
    Private Sub frmSubject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.S
                ' Save Subject & Close, with the OK button that is shown
                If e.Control Then
                    If btnAddSubject.Visible Then btnAddSubject.PerformClick() Else btnUpdateSubject.PerformClick()
                End If
            Case Keys.F12
                ' Administrator Mode on/off; its handler re-applies the admin controls of both windows
                frmMain.ckbAdminMode.Checked = Not frmMain.ckbAdminMode.Checked
                ' a new subject keeps the hearing type choice that Add New Subject gives it
                If btnAddSubject.Visible Then
                    rdbHearingNH.Enabled = True
                    rdbHearingCI.Enabled = True
                    rdbHearingHI.Enabled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Choosing the hearing type gives a new subject the next free ID of that type, enables OK and
    ''' the groups that the type uses.
    ''' </summary>
    Private Sub rdbHearing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHearingNH.CheckedChanged, rdbHearingCI.CheckedChanged, rdbHearingHI.CheckedChanged
        Dim rdb As RadioButton = sender
        If Not rdb.Checked Then Exit Sub
        Dim szType As String = Strings.Right(rdb.Name, 2)
        If Strings.Left(txtID.Text, 2) <> szType Then txtID.Text = szType & TStr(frmMain.GetNextFreeId(szType))
        btnAddSubject.Enabled = True
        txtHearingTypeReminder.Text = ""
        gbHA.Enabled = (szType <> "NH")
        gbCI.Enabled = (szType = "CI")
        gbEtiology.Enabled = (szType <> "NH")
    End Sub
    ''' <summary>
    ''' Stores the form as a new subject: the row is inserted with valid 1 and today's creation date,
    ''' then UpdateSubject writes all columns into it, closes the form and refreshes the main window.
    ''' </summary>
    Private Sub AddSubject()
        If CheckIfNameIsExisting() IsNot Nothing Then
            If MsgBox("A subject named " & txtFirstName.Text & " " & txtLastName.Text & " is already stored." & vbCrLf & "Do you want to add this subject anyway?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Add Subject") = MsgBoxResult.No Then Exit Sub
        End If
        Dim conn As New SQLiteConnection("Data Source=" & My.Forms.frmMain.DbFile & ";")
        conn.Open()
        Dim cmd As SQLiteCommand = conn.CreateCommand()
        cmd.CommandText = "INSERT INTO subjects (valid, createddate) VALUES (1, @createddate); SELECT last_insert_rowid();"
        cmd.Parameters.AddWithValue("@createddate", Format(Date.Today, "yyyy-MM-dd"))
        lblPrimaryKey.Text = "PK: " & cmd.ExecuteScalar().ToString()
        cmd.Dispose()
        conn.Close()
        UpdateSubject()
    End Sub
    ''' <summary>
    ''' Returns the dbid of a stored subject whose first and last name match the form, or Nothing
    ''' when there is no match or the lookup is skipped.
    ''' </summary>
    Private Function CheckIfNameIsExisting() As String
        ' An empty name, or "n/a" in any letter case, is not a real name, so no duplicate check is
        ' done and Nothing is returned as for no match.
        If txtLastName.Text = "" Or txtFirstName.Text = "" Or LCase(txtLastName.Text) = "n/a" Or LCase(txtFirstName.Text) = "n/a" Then
            Return Nothing
        Else
            Dim cmd As SQLiteCommand
            Dim conn As New SQLiteConnection()
            ' The database file path comes from the main form, so it must be set before this check
            ' runs.
            conn.ConnectionString = "Data Source=" & My.Forms.frmMain.DbFile & ";"
            conn.Open()
            cmd = conn.CreateCommand()
            Dim reader As SQLiteDataReader
            Dim result As String = Nothing
            With cmd
                ' SQLite's NOCASE folds only ASCII letters, so names that differ only in the case
                ' of umlauts or other non-ASCII letters do not match.
                .CommandText = "SELECT dbid FROM subjects WHERE lastname = @lastname COLLATE NOCASE AND firstname = @firstname COLLATE NOCASE;"
                ' The names go in as parameters, so quotes or other SQL characters in a name
                ' cannot change the query.
                .Parameters.AddWithValue("@lastname", txtLastName.Text)
                .Parameters.AddWithValue("@firstname", txtFirstName.Text)
            End With
            reader = cmd.ExecuteReader()
            ' Each row overwrites result, so when several subjects share the name, the dbid of the
            ' last row read is returned.
            While reader.Read()
                result = reader(0).ToString()
            End While
            reader.Close()
            cmd.Dispose()
            conn.Close()
            Return result
        End If
    End Function
    ''' <summary>
    ''' Shows the message used when a feature is not offered in this edition.
    ''' </summary>
    Private Sub Sackgasse()
        MsgBox("Not allowed in this version.", MsgBoxStyle.Information, "Not allowed")
    End Sub
End Class

Imports System.Data.SQLite
Partial Public Class frmSubject
    Inherits System.Windows.Forms.Form

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSubject.Click
        AddSubject()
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

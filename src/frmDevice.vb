' Provides a dialog that adds or edits one device row in the SQLite tables hearingaids, implants
' or processors, with the table picked by three radio buttons. Choosing a type fills the sort-id
' box with the lowest free sortid via GetNextFreeDeviceId. Both save buttons open a fresh
' connection to frmMain.DbFile, set frmMain.bChanged, and run a parameterised INSERT or UPDATE.
' They then call frmMain.RefreshData and close the form. Any error is shown in a message box and
' keeps the form open.
Imports System.Data.SQLite

Public Class frmDevice

    ''' <summary>
    ''' Set to True only after a write and a refresh both succeed, and to False by Cancel.
    ''' </summary>
    Private bApply As Boolean

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bApply = False
    End Sub

    Private Sub btnAddDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDevice.Click

        ' Update DB
        Dim myConnection As New SQLiteConnection()
        Dim myCmd As SQLiteCommand
        Dim szType As String
        Dim szERR As String

        ' This is set before the type check and the insert, so the flag is already True even when
        ' the handler leaves early or the insert fails.
        frmMain.bChanged = True

        myConnection.ConnectionString = "Data Source=" & frmMain.DbFile & ";"
        myConnection.Open()
        myCmd = myConnection.CreateCommand

        ' The radio button picks the table name. If none is checked, the connection is closed and
        ' nothing is written.
        If rbAddHearingAid.Checked Then
            szType = "hearingaids"
        ElseIf rbAddCochlearImplant.Checked Then
            szType = "implants"
        ElseIf rbAddCIProcessor.Checked Then
            szType = "processors"
        Else
            myConnection.Close()
            Exit Sub
        End If

        ' Only the table name is concatenated into the SQL, and it can only be one of the three
        ' literals above. All user text goes in as parameters.
        myCmd.CommandText = "INSERT INTO " & szType & " (manufacturer, model, description, sortid) VALUES (@manufacturer, @model, @description, @sortid)"
        myCmd.Parameters.AddWithValue("@manufacturer", txtDeviceManufacturer.Text)
        myCmd.Parameters.AddWithValue("@model", txtDeviceModel.Text)
        myCmd.Parameters.AddWithValue("@description", txtDeviceDescription.Text)
        ' The sort id is passed as the control's text string here, while the update handler passes
        ' the numeric Value.
        myCmd.Parameters.AddWithValue("@sortid", numSortID.Text)

        ' The command and connection are released on both paths. On failure the handler returns
        ' before RefreshData, leaving bApply unchanged and the form open.
        Try
            myCmd.ExecuteNonQuery()
            myCmd.Dispose()
            myConnection.Close()
        Catch
            myCmd.Dispose()
            myConnection.Close()
            MsgBox("Error when adding device to database!", MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End Try

        ' Check for changes
        szERR = frmMain.RefreshData(False, -1)

        If Not szERR = "" Then
            MsgBox(szERR, MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End If

        bApply = True
        ' Close does not end this handler, so the refresh and check below still run after the form
        ' has closed.
        Me.Close()

        ' Check for changes
        szERR = frmMain.RefreshData(False, -1)

        If Not szERR = "" Then
            MsgBox(szERR, MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End If

    End Sub

    Private Sub rbAddHearingAid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAddHearingAid.CheckedChanged
        ' Any SortID typed before the type switch is overwritten.
        numSortID.Value = GetNextFreeDeviceId("hearingaids")
    End Sub


    Private Sub rbAddCochlearImplant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAddCochlearImplant.CheckedChanged
        numSortID.Value = GetNextFreeDeviceId("implants")
    End Sub

    Private Sub rbAddCIProcessor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAddCIProcessor.CheckedChanged
        numSortID.Value = GetNextFreeDeviceId("processors")
    End Sub

    ''' <summary>
    ''' Returns the lowest sortid, counting from 1, that no row of the given table uses, so gaps are
    ''' filled first. With 1, 2 and 4 taken it returns 3; an empty table gives 1. With 1 to 99 all
    ''' taken it returns 99, the highest that numSortID accepts.
    ''' </summary>
    Private Function GetNextFreeDeviceId(szType As String) As Integer

        Dim myConnection As New SQLiteConnection()
        Dim myReader As SQLiteDataReader
        Dim myCmd As SQLiteCommand
        Dim i As Integer

        Dim bContinue As Boolean

        i = 0

        myConnection.ConnectionString = "Data Source=" & frmMain.DbFile & ";"
        myConnection.Open()
        myCmd = myConnection.CreateCommand


        ' bContinue starts as False, so at least one sortid (1) is always tested.
        While bContinue = False

            i = i + 1
            ' Each pass assumes i is free; reading any row with that sortid clears the flag so the
            ' next number is tried.
            bContinue = True

            ' The number is concatenated into the SQL text rather than bound as a parameter.
            myCmd.CommandText = "SELECT dbid FROM " & szType & " WHERE sortid = " & Options.TStr(i) & ";"
            myReader = myCmd.ExecuteReader()

            While myReader.Read()
                bContinue = False
            End While

            myReader.Close()

        End While

        myCmd.Dispose()
        myConnection.Close()

        ' A NumericUpDown throws if Value is set above Maximum, so the result is clamped before
        ' the handlers assign it.
        Return Math.Min(i, CInt(numSortID.Maximum))

    End Function

    Private Sub btnUpdateDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDevice.Click

        Dim myConnection As New SQLiteConnection()
        Dim myCmd As SQLiteCommand
        Dim szType As String
        Dim szERR As String

        myConnection.ConnectionString = "Data Source=" & frmMain.DbFile & ";"
        myConnection.Open()
        myCmd = myConnection.CreateCommand
        ' As in the add handler, the change flag is set even if no type is checked or the update
        ' fails.
        frmMain.bChanged = True

        If rbAddHearingAid.Checked Then
            szType = "hearingaids"
        ElseIf rbAddCochlearImplant.Checked Then
            szType = "implants"
        ElseIf rbAddCIProcessor.Checked Then
            szType = "processors"
        Else
            myConnection.Close()
            Exit Sub
        End If

        ' The row is matched by dbid, so the radio button must name the table the device came
        ' from, or no row is updated.
        myCmd.CommandText = "UPDATE " & szType & " SET manufacturer = @manufacturer, model = @model, description = @description, sortid = @sortid WHERE dbid = @dbid"
        myCmd.Parameters.AddWithValue("@manufacturer", txtDeviceManufacturer.Text)
        myCmd.Parameters.AddWithValue("@model", txtDeviceModel.Text)
        myCmd.Parameters.AddWithValue("@description", txtDeviceDescription.Text)
        ' CInt rounds the decimal Value of the control to the nearest whole number.
        myCmd.Parameters.AddWithValue("@sortid", CInt(numSortID.Value))
        ' Mid is 1-based and drops the first four characters of the label. For example, "ABCD12"
        ' yields "12" as the dbid.
        myCmd.Parameters.AddWithValue("@dbid", Mid(lblDeviceID.Text, 5))
        ' The SQL text, without parameter values, is written to the console.
        Console.WriteLine(myCmd.CommandText)

        Try
            myCmd.ExecuteNonQuery()
            myCmd.Dispose()
            myConnection.Close()
        Catch
            myCmd.Dispose()
            myConnection.Close()
            MsgBox("An error occured when updating device!", MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End Try

        ' Check for changes
        szERR = frmMain.RefreshData(False, -1)

        If Not szERR = "" Then
            MsgBox(szERR, MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End If

        bApply = True
        ' As in the add handler, the refresh below runs again after Close.
        Me.Close()

        ' Check for changes
        szERR = frmMain.RefreshData(False, -1)

        If Not szERR = "" Then
            MsgBox(szERR, MsgBoxStyle.Critical, "SQL Error")
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Ctrl+A selects all the text in the box; the model and description boxes below use the same
    ''' handler pattern.
    ''' </summary>
    Private Sub txtDeviceManufacturer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDeviceManufacturer.KeyDown
        Select Case e.KeyCode
            Case Keys.A
                If e.Control Then
                    txtDeviceManufacturer.SelectAll()
                End If
        End Select
    End Sub


    Private Sub txtDeviceModel_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDeviceModel.KeyDown
        Select Case e.KeyCode
            Case Keys.A
                If e.Control Then
                    txtDeviceModel.SelectAll()
                End If
        End Select
    End Sub


    Private Sub txtDeviceDescription_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDeviceDescription.KeyDown
        Select Case e.KeyCode
            Case Keys.A
                If e.Control Then
                    txtDeviceDescription.SelectAll()
                End If
        End Select
    End Sub
End Class

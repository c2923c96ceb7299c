' Saves an edited subject back to the SQLite database and keeps related fields on the subject form
' in step while the user edits. UpdateSubject looks up a dbid for each hearing-aid, implant and
' processor combobox by its sortid. It then runs one UPDATE that mixes bound parameters with
' values written straight into the SQL text, closes the form, writes the MATLAB data file to two
' places and asks frmMain to reload. The event handlers copy the ID and name into summary boxes,
' copy first-operation dates, comments and device choices into the matching last or current fields
' while those are still empty, and put pickers on a 1900-01-01 date when an Unknown box is ticked.
' The form-level fields mszTempText and mlTempInteger carry a control's value from its GotFocus to
' its later LostFocus or SelectedIndexChanged, and closing the form stores its bounds in an ini
' file.
Imports System.Data.SQLite
Imports System.IO

Partial Public Class frmSubject

    ''' <summary>
    ''' Order matters here: device keys are looked up first, then the UPDATE is built and run, and
    ''' only after it succeeds is the form closed, the MATLAB file written and the main data
    ''' refreshed.
    ''' </summary>
    Private Sub UpdateSubject()
        'Database connection
        Dim myDBconn As New SQLiteConnection
        ' One connection to the database file held by frmMain serves all the lookups and the
        ' UPDATE. The lookups run outside the Try below, so an exception in them is not caught in
        ' this method.
        myDBconn.ConnectionString = "Data Source=" & frmMain.DbFile & ";"
        myDBconn.Open()

        'Create a command object
        Dim myDBcommand As SQLiteCommand = myDBconn.CreateCommand

        'Database data reader
        Dim r As SQLiteDataReader

        'Set flag to save changes
        frmMain.bChanged = True

        'variable for primary key
        Dim primkeyhal As String = Nothing
        Dim primkeyhar As String = Nothing

        'get primary key from database
        myDBcommand.CommandText = "SELECT dbid FROM hearingaids WHERE sortid = " & CStr(CInt(Val(cmbHAL.Items(CInt(cmbHAL.SelectedIndex.ToString)).ToString()))) & ";"
        ' The sortid is the leading number of the selected item's text, read by Val. For example,
        ' an item whose text starts with "12" gives sortid 12. SelectedIndex is only used to fetch
        ' that item from Items.
        r = myDBcommand.ExecuteReader()
        ' The loop keeps the dbid of the last row returned. If no row matches, the key stays
        ' Nothing.
        While r.Read
            primkeyhal = r(0).ToString
        End While
        ' The reader is closed before CommandText is replaced, because the same command object is
        ' reused for every query in this method.
        r.Close()
        ' Same lookup for the right-ear hearing aid. The resulting key is written inline into the
        ' har column.
        myDBcommand.CommandText = "SELECT dbid FROM hearingaids WHERE sortid = " & CStr(CInt(Val(cmbHAR.Items(CInt(cmbHAR.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeyhar = r(0).ToString
        End While
        r.Close()

        ' The letters follow the columns they fill: f is first and c is current, l is left and r
        ' is right. For example, primkeyfil goes into firstimplantl and primkeycir into
        ' currentimplantr.
        Dim primkeycil As String = Nothing
        Dim primkeycir As String = Nothing
        Dim primkeyfil As String = Nothing
        Dim primkeyfir As String = Nothing
        ' All four implant lookups use the implants table and differ only in the combobox read.
        ' They are independent, so their order has no effect.
        myDBcommand.CommandText = "SELECT dbid FROM implants WHERE sortid = " & CStr(CInt(Val(cmbFIL.Items(CInt(cmbFIL.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeyfil = r(0).ToString
        End While
        r.Close()
        myDBcommand.CommandText = "SELECT dbid FROM implants WHERE sortid = " & CStr(CInt(Val(cmbFIR.Items(CInt(cmbFIR.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeyfir = r(0).ToString
        End While
        r.Close()
        myDBcommand.CommandText = "SELECT dbid FROM implants WHERE sortid = " & CStr(CInt(Val(cmbCIL.Items(CInt(cmbCIL.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeycil = r(0).ToString
        End While
        r.Close()
        myDBcommand.CommandText = "SELECT dbid FROM implants WHERE sortid = " & CStr(CInt(Val(cmbCIR.Items(CInt(cmbCIR.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeycir = r(0).ToString
        End While
        r.Close()

        ' The processor keys fill firstprocl, firstprocr, currentprocl and currentprocr, using the
        ' same sortid-to-dbid lookup against the processors table.
        Dim primkeyfpl As String = Nothing
        Dim primkeyfpr As String = Nothing
        Dim primkeycpl As String = Nothing
        Dim primkeycpr As String = Nothing

        myDBcommand.CommandText = "SELECT dbid FROM processors WHERE sortid = " & CStr(CInt(Val(cmbFPL.Items(CInt(cmbFPL.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeyfpl = r(0).ToString
        End While
        r.Close()
        myDBcommand.CommandText = "SELECT dbid FROM processors WHERE sortid = " & CStr(CInt(Val(cmbFPR.Items(CInt(cmbFPR.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeyfpr = r(0).ToString
        End While
        r.Close()
        myDBcommand.CommandText = "SELECT dbid FROM processors WHERE sortid = " & CStr(CInt(Val(cmbCPL.Items(CInt(cmbCPL.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeycpl = r(0).ToString
        End While
        r.Close()
        myDBcommand.CommandText = "SELECT dbid FROM processors WHERE sortid = " & CStr(CInt(Val(cmbCPR.Items(CInt(cmbCPR.SelectedIndex.ToString)).ToString()))) & ";"
        r = myDBcommand.ExecuteReader()
        While r.Read
            primkeycpr = r(0).ToString
        End While
        ' After this reader closes, CommandText becomes the UPDATE below. Its phoneticsflags value
        ' is a bit mask in which each checked box adds its weight: ckbNachsprechen 1, ckbLEberhard
        ' 2, ckbLUnfaelle 4, ckbLNordwind 8, ckbLGeisterfahrer 16, ckbLPV 32, ckbEGG 64,
        ' ckbNorthwind 128, ckbSpontansprache 256, ckbBilderbuch 512, ckbBerlin 1024, ckbKarawane
        ' 2048, ckbA 4096. The factor -1 turns VB's True value of -1 into a positive weight, so
        ' ckbNachsprechen plus ckbBerlin gives 1025.
        r.Close()

        'Set the SQL string
        myDBcommand.CommandText = "UPDATE subjects SET " &
        "type= @type, " &
        "typeid = @typeid, " &
        "lastname = @lastname, " &
        "firstname = @firstname, " &
        "birthday = '" & Format(dtpBirthday.Value, "yyyy-MM-dd") & "', " &
        "nationality = @nationality, " &
        "howrecruited = @howrecruited, " &
        "adress = @adress, " &
        "city = @city, " &
        "postalcode = @postalcode, " &
        "country = @country, " &
        "phonepriv1 = @phonepriv1, " &
        "phonepriv2 = @phonepriv2, " &
        "phoneoff1 = @phoneoff1, " &
        "phoneoff2 = @phoneoff2, " &
        "fax1 = @fax1, " &
        "fax2 = @fax2, " &
        "emailadress = @emailadress, " &
        "hal = " & primkeyhal & ", " &
        "haldate = '" & Format(dtpHAL.Value, "yyyy-MM-dd") & "', " &
        "har = " & primkeyhar & ", " &
        "hardate = '" & Format(dtpHAR.Value, "yyyy-MM-dd") & "', " &
        "deafldate = '" & Format(dtpDeafL.Value, "yyyy-MM-dd") & "', " &
        "firstopldate = '" & Format(dtpFOPL.Value, "yyyy-MM-dd") & "', " &
        "firstoplcomment = @firstoplcomment, " &
        "lastopldate = '" & Format(dtpLOPL.Value, "yyyy-MM-dd") & "', " &
        "lastoplcomment = @lastoplcomment, " &
        "firstimplantl = " & primkeyfil & ", " &
        "currentimplantl = " & primkeycil & ", " &
        "firstprocl = " & primkeyfpl & ", " &
        "currentprocl = " & primkeycpl & ", " &
        "deafrdate = '" & Format(dtpDeafR.Value, "yyyy-MM-dd") & "', " &
        "firstoprdate = '" & Format(dtpFOPR.Value, "yyyy-MM-dd") & "', " &
        "firstoprcomment = @firstoprcomment, " &
        "lastoprdate = '" & Format(dtpLOPR.Value, "yyyy-MM-dd") & "', " &
        "lastoprcomment = @lastoprcomment, " &
        "firstimplantr = " & primkeyfir & ", " &
        "currentimplantr = " & primkeycir & ", " &
        "firstprocr = " & primkeyfpr & ", " &
        "currentprocr = " & primkeycpr & ", " &
        "etiology = @etiology, " &
        "lastagra = '" & Format(dtpLastAgra.Value, "yyyy-MM-dd") & "', " &
        "agral = @agral, " &
        "agrar = @agrar, " &
        "otherimpairments = @otherimpairments, " &
        "extstudies = @extstudies, " &
        "aristudies = @aristudies, " &
        "comments = @comments, " &
        "confidentalcomments = @confidentalcomments, " &
        "carlicense = @carlicense, " &
        "banknr = @banknr, " &
        "accountnr = @accountnr, " &
        "phoneticsid = @phoneticsid, " &
        "education = @education, " &
        "matlabparameters = @matlabparameters, " &
        "status = '" & ckbInactive.Checked.ToString.Replace("'", "''").Replace("False", "active").Replace("True", "inactive") &
        ckbNewsletter.Checked.ToString.Replace("'", "''").Replace("False", ",nonewsletter").Replace("True", "") & "', " &
        "modifieddate = '" & Format(Date.Today, "yyyy-MM-dd") & "', " &
        "gender = " & TStr(-1 * (Val(rdbGenMa.Checked) + 2 * Val(rdbGenFe.Checked))) & ", " &
        "recordsdate = @recordsdate, " &
        "agerecords = @agerecords, " &
        "birthplace = @birthplace, " &
        "smoker = @smoker, " &
        "phoneticsflags = " & TStr(-1 * (Val(ckbNachsprechen.Checked) + 2 * Val(ckbLEberhard.Checked) + 4 * Val(ckbLUnfaelle.Checked) + 8 * Val(ckbLNordwind.Checked) + 16 * Val(ckbLGeisterfahrer.Checked) + 32 * Val(ckbLPV.Checked) +
        256 * Val(ckbSpontansprache.Checked) + 512 * Val(ckbBilderbuch.Checked) + 64 * Val(ckbEGG.Checked) + 128 * Val(ckbNorthwind.Checked) + 1024 * Val(ckbBerlin.Checked) + 2048 * Val(ckbKarawane.Checked) + 4096 * Val(ckbA.Checked))) & ", " &
        "phoneticsproject = @phoneticsproject, " &
        "records2 = @records2, " &
        "phoneticscomments = @phoneticscomments, " &
        "relatives = @relatives, " &
        "education2 = '" & TStr(-1 * (Val(rdbEdAcademic.Checked) + 2 * Val(rdbEdALevels.Checked) + 4 * Val(rdbEdApprenticeship.Checked) + 8 * Val(rdbEdCompulsorySchool.Checked))) & "', " &
        "language = @language, " &
        "explorerpostfix = @explorerpostfix" &
        " WHERE dbid = @dbid"    'Select current primary key

        ' In the UPDATE above, gender is 1 for rdbGenMa, 2 for rdbGenFe and 0 when neither is
        ' checked, and education2 is 1, 2, 4 or 8 for the checked education button, stored as
        ' quoted text. Status joins two words, so an active subject without newsletter gets
        ' "active,nonewsletter" and an inactive subject with newsletter gets "inactive".
        myDBcommand.Parameters.AddWithValue("@type", Strings.Left(txtID.Text, 2))
        ' The ID is split at its third character: an ID such as "AB017" stores "AB" as type and
        ' "017" as typeid.
        myDBcommand.Parameters.AddWithValue("@typeid", Mid(txtID.Text, 3))
        ' Free-text values are trimmed before binding, so leading or trailing blanks typed by the
        ' user never reach the database.
        myDBcommand.Parameters.AddWithValue("@lastname", Trim(txtLastName.Text))
        myDBcommand.Parameters.AddWithValue("@firstname", Trim(txtFirstName.Text))
        myDBcommand.Parameters.AddWithValue("@nationality", Trim(txtNationality.Text))
        myDBcommand.Parameters.AddWithValue("@howrecruited", Trim(txtHowRecruited.Text))
        myDBcommand.Parameters.AddWithValue("@adress", Trim(txtAddress.Text))
        myDBcommand.Parameters.AddWithValue("@city", Trim(txtCity.Text))
        myDBcommand.Parameters.AddWithValue("@postalcode", Trim(txtPostalCode.Text))
        myDBcommand.Parameters.AddWithValue("@country", Trim(txtCountry.Text))
        myDBcommand.Parameters.AddWithValue("@phonepriv1", Trim(txtPhonePriv1.Text))
        myDBcommand.Parameters.AddWithValue("@phonepriv2", Trim(txtPhonePriv2.Text))
        myDBcommand.Parameters.AddWithValue("@phoneoff1", Trim(txtPhoneOff1.Text))
        myDBcommand.Parameters.AddWithValue("@phoneoff2", Trim(txtPhoneOff2.Text))
        myDBcommand.Parameters.AddWithValue("@fax1", Trim(txtFax1.Text))
        myDBcommand.Parameters.AddWithValue("@fax2", Trim(txtFax2.Text))
        myDBcommand.Parameters.AddWithValue("@emailadress", Trim(txtEmailAddress.Text))
        myDBcommand.Parameters.AddWithValue("@firstoplcomment", Trim(txtFOPL.Text))
        myDBcommand.Parameters.AddWithValue("@lastoplcomment", Trim(txtLOPL.Text))
        myDBcommand.Parameters.AddWithValue("@firstoprcomment", Trim(txtFOPR.Text))
        myDBcommand.Parameters.AddWithValue("@lastoprcomment", Trim(txtLOPR.Text))
        myDBcommand.Parameters.AddWithValue("@etiology", Trim(txtEtiology.Text))
        ' The two agra values are bound without Trim. ckbNoAgra empties both boxes when it is
        ' checked, so they arrive here as empty strings in that case.
        myDBcommand.Parameters.AddWithValue("@agral", txtAgraL.Text)
        myDBcommand.Parameters.AddWithValue("@agrar", txtAgraR.Text)
        myDBcommand.Parameters.AddWithValue("@otherimpairments", Trim(txtOtherImpairments.Text))
        myDBcommand.Parameters.AddWithValue("@extstudies", Trim(txtExtStudies.Text))
        myDBcommand.Parameters.AddWithValue("@aristudies", Trim(txtAriStudies.Text))
        myDBcommand.Parameters.AddWithValue("@comments", Trim(txtComments.Text))
        myDBcommand.Parameters.AddWithValue("@confidentalcomments", Trim(txtConfidentalComments.Text))
        myDBcommand.Parameters.AddWithValue("@carlicense", Trim(txtCarLicense.Text))
        myDBcommand.Parameters.AddWithValue("@banknr", Trim(txtBankNr.Text))
        myDBcommand.Parameters.AddWithValue("@accountnr", Trim(txtAccountNr.Text))
        myDBcommand.Parameters.AddWithValue("@phoneticsid", Trim(txtPhoneticsID.Text))
        myDBcommand.Parameters.AddWithValue("@education", Trim(txtEducation.Text))
        myDBcommand.Parameters.AddWithValue("@matlabparameters", Trim(txtMatlabParameters.Text))
        myDBcommand.Parameters.AddWithValue("@recordsdate", Trim(txtRecordsDates.Text))
        myDBcommand.Parameters.AddWithValue("@agerecords", Trim(txtAgeRecords.Text))
        myDBcommand.Parameters.AddWithValue("@birthplace", Trim(txtBirtphplace.Text))
        myDBcommand.Parameters.AddWithValue("@smoker", Trim(txtSmoker.Text))
        myDBcommand.Parameters.AddWithValue("@phoneticsproject", Trim(txtPhProject.Text))
        myDBcommand.Parameters.AddWithValue("@records2", Trim(txtAdditionalSessions.Text))
        myDBcommand.Parameters.AddWithValue("@phoneticscomments", Trim(txtPhoneticscomments.Text))
        myDBcommand.Parameters.AddWithValue("@relatives", Trim(txtRelatives.Text))
        myDBcommand.Parameters.AddWithValue("@language", Trim(txtLanguage.Text))
        myDBcommand.Parameters.AddWithValue("@explorerpostfix", Trim(txtExplorerPostfix.Text))
        ' The first four characters of the label are dropped, so a label text "abcd42" gives "42".
        ' The WHERE clause matches rows on this dbid.
        myDBcommand.Parameters.AddWithValue("@dbid", Mid(lblPrimaryKey.Text, 5))

        ' This prints the SQL with parameter placeholder names, not the bound values, together
        ' with the inline dates and keys.
        Console.WriteLine(myDBcommand.CommandText)

        ' Only the UPDATE is guarded. On success or failure the command is disposed and the
        ' connection closed. frmMain.bChanged was already set above, so it stays set even when the
        ' update fails.
        Try
            'Execute non adapter query
            myDBcommand.ExecuteNonQuery()

            'Release resources of SQLiteCommand
            myDBcommand.Dispose()

            'Release resources of SQLiteConnection. Connection can not be used again
            myDBconn.Close()
        Catch
            'Release resources of SQLiteCommand
            myDBcommand.Dispose()

            'Release resources of SQLiteConnection. Connection can not be used again
            myDBconn.Close()

            'Show error message
            MsgBox("Error when updating subject!", MsgBoxStyle.Critical, "SQL Error")
            ' Leaving here skips closing the form, the MATLAB export and the refresh, so the
            ' user's edits remain on screen to be saved again.
            Exit Sub
        End Try

        'Close the Form
        Me.Close()

        'generate data structure for MATLAB
        Dim csv As CSVParser = New CSVParser
        ' This method keeps running after Me.Close, and nothing below reads the form's controls.
        ' The database file name is recased to an initial capital, so "subjects.db" yields
        ' "Subjects_Data.m" in the database folder. A one-character name is left as it is.
        Dim DataFile As String = Path.GetFileNameWithoutExtension(frmMain.DbFile)
        If DataFile.Length() > 1 Then DataFile = DataFile.Substring(0, 1).ToUpper() & DataFile.Substring(1).ToLower()
        DataFile = Path.GetDirectoryName(frmMain.DbFile) & "\" & DataFile & "_Data.m"
        ' WriteM reports failure by returning non-empty error text rather than by throwing here.
        Dim szError As String = csv.WriteM(DataFile, Nothing)
        ' Len returns a non-zero length for any error text, and the If treats that as True.
        If Len(szError) Then MsgBox("Error when creating MATLAB structure to: " & DataFile & vbCrLf & vbCrLf & szError, MsgBoxStyle.Critical, "Create MATLAB structure")

        'Also save to the subversion directory
        Try
            ' The second copy goes three folders above the database folder and then into
            ' Resources\Experimental_Data\Subjects. Any exception here, including Substring on an
            ' empty file name, is swallowed, and this szError is overwritten below without being
            ' shown.
            DataFile = Path.GetFileNameWithoutExtension(frmMain.DbFile)
            If DataFile.Length() > 1 Then DataFile = DataFile.Substring(0, 1).ToUpper() & DataFile.Substring(1).ToLower()
            ' Recasing an already recased name changes nothing, so both copies get the same file
            ' name.
            DataFile = Path.GetDirectoryName(frmMain.DbFile) & "\..\..\..\Resources\Experimental_Data\Subjects\" & DataFile.Substring(0, 1).ToUpper() & DataFile.Substring(1).ToLower() & "_Data.m"
            szError = csv.WriteM(DataFile, Nothing)
        Catch ex As Exception

        End Try

        ' RefreshData returns an empty string on success. Any other text is shown as an error
        ' after Me.Show is called.
        szError = frmMain.RefreshData(False, -1)
        If szError <> "" Then
            Me.Show()
            MsgBox(szError, MsgBoxStyle.Critical, "SQL Error")
        End If
    End Sub

    ''' <summary>
    ''' Each change to the ID is mirrored into txtIDForm before ExplorerPostfixUpdate runs, so that
    ''' call sees the new ID text.
    ''' </summary>
    Private Sub txtID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID.TextChanged
        txtIDForm.Text = txtID.Text
        ExplorerPostfixUpdate()
    End Sub

    ''' <summary>
    ''' Ctrl+A selects the whole last name. Every other key passes through untouched.
    ''' </summary>
    Private Sub txtLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLastName.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.A
                If e.Control Then txtLastName.SelectAll()
        End Select
    End Sub
    ''' <summary>
    ''' If trimming changes the text, TextChanged fires and UpdateContact refreshes txtSubjectForm
    ''' with the trimmed name.
    ''' </summary>
    Private Sub txtLastName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.Leave
        txtLastName.Text = Trim(txtLastName.Text)
    End Sub
    Private Sub txtLastName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLastName.TextChanged
        UpdateContact()
    End Sub

    ''' <summary>
    ''' Same Ctrl+A handling as for the last name.
    ''' </summary>
    Private Sub txtFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFirstName.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.A
                If e.Control Then txtFirstName.SelectAll()
        End Select
    End Sub
    ''' <summary>
    ''' Trimming on Leave keeps txtSubjectForm in step through TextChanged, as for the last name.
    ''' </summary>
    Private Sub txtFirstName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstName.Leave
        txtFirstName.Text = Trim(txtFirstName.Text)
    End Sub
    Private Sub txtFirstName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFirstName.TextChanged
        UpdateContact()
    End Sub

    ''' <summary>
    ''' Both name handlers land here, so txtSubjectForm always reads "Last, First". With both boxes
    ''' empty it reads ", ".
    ''' </summary>
    Private Sub UpdateContact()
        txtSubjectForm.Text = txtLastName.Text & ", " & txtFirstName.Text
        ExplorerPostfixUpdate()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'global variable to store old data
    ''' <summary>
    ''' mszTempText is shared by all four first-operation fields. It is still valid, because
    ''' GotFocus reloads it before the same control's LostFocus reads it.
    ''' </summary>
    Private Sub dtpFOPL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFOPL.GotFocus
        ' The snapshot is the displayed text, so the check in LostFocus compares formatted dates,
        ' not Value.
        mszTempText = dtpFOPL.Text
    End Sub

    Private Sub dtpFOPL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFOPL.LostFocus
        ' The last-operation date follows the first one only when the user changed the first date
        ' during this focus and the last picker still shows the same Format text that the Unknown
        ' checkboxes write. A last date already chosen is never overwritten.
        If dtpFOPL.Text <> mszTempText And dtpLOPL.Text = Format("1900-01-01", "Short Date") Then
            dtpLOPL.Value = dtpFOPL.Value
        End If
    End Sub
    Private Sub dtpFOPR_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFOPR.GotFocus
        mszTempText = dtpFOPR.Text
    End Sub

    Private Sub dtpFOPR_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFOPR.LostFocus
        ' Right-side copy of the rule above: dtpLOPR takes dtpFOPR's value only while it still
        ' holds the Unknown text.
        If dtpFOPR.Text <> mszTempText And dtpLOPR.Text = Format("1900-01-01", "Short Date") Then
            dtpLOPR.Value = dtpFOPR.Value
        End If
    End Sub
    Private Sub txtFOPL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFOPL.GotFocus
        ' This reuses mszTempText, which the date pickers also write, but it is reloaded on every
        ' GotFocus before this box's LostFocus reads it.
        mszTempText = txtFOPL.Text
    End Sub
    Private Sub txtFOPL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFOPL.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.A
                If e.Control Then txtFOPL.SelectAll()
        End Select
    End Sub
    Private Sub txtFOPL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFOPL.LostFocus
        ' The first-operation comment is copied into the last-operation comment only when it
        ' changed during this focus and the last comment is still empty.
        If txtFOPL.Text <> mszTempText And txtLOPL.Text = "" Then
            txtLOPL.Text = txtFOPL.Text
        End If
    End Sub
    Private Sub txtFOPR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFOPR.GotFocus
        mszTempText = txtFOPR.Text
    End Sub
    Private Sub txtFOPR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFOPR.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.A
                If e.Control Then txtFOPR.SelectAll()
        End Select
    End Sub
    Private Sub txtFOPR_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFOPR.LostFocus
        ' Right-side copy of the left comment rule.
        If txtFOPR.Text <> mszTempText And txtLOPR.Text = "" Then
            txtLOPR.Text = txtFOPR.Text
        End If
    End Sub

    'Global variable to remember the old value of the combobox
    ''' <summary>
    ''' mlTempInteger holds the index of whichever combobox last got focus. A SelectedIndexChanged
    ''' raised from code, while another combobox has focus, compares against that other value.
    ''' </summary>
    Private Sub cmbFIL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFIL.GotFocus
        ' The index is recorded at focus time, so SelectedIndexChanged can tell a real change from
        ' a repeated selection of the same entry.
        mlTempInteger = cmbFIL.SelectedIndex
    End Sub
    Private Sub cmbFIL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFIL.SelectedIndexChanged
        ' The current implant follows the first implant only while it is still at index 0. For
        ' example, if the first implant moves from 0 to 3 and the current one is at 0, the current
        ' one becomes 3, and from then on it is left alone. The same index is used in both lists,
        ' so their item order decides which entry is taken.
        If cmbFIL.SelectedIndex <> mlTempInteger And cmbCIL.SelectedIndex = 0 Then cmbCIL.SelectedIndex = cmbFIL.SelectedIndex
    End Sub
    Private Sub cmbFPL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFPL.GotFocus
        mlTempInteger = cmbFPL.SelectedIndex
    End Sub
    Private Sub cmbFPL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFPL.SelectedIndexChanged
        ' Same rule for the left processor: cmbCPL copies cmbFPL's index only while cmbCPL is at
        ' 0.
        If cmbFPL.SelectedIndex <> mlTempInteger And cmbCPL.SelectedIndex = 0 Then cmbCPL.SelectedIndex = cmbFPL.SelectedIndex
    End Sub
    Private Sub cmbFIR_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFIR.GotFocus
        mlTempInteger = cmbFIR.SelectedIndex
    End Sub
    Private Sub cmbFIR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFIR.SelectedIndexChanged
        ' Same rule for the right implant pair.
        If cmbFIR.SelectedIndex <> mlTempInteger And cmbCIR.SelectedIndex = 0 Then cmbCIR.SelectedIndex = cmbFIR.SelectedIndex
    End Sub
    Private Sub cmbFPR_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFPR.GotFocus
        mlTempInteger = cmbFPR.SelectedIndex
    End Sub
    Private Sub cmbFPR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFPR.SelectedIndexChanged
        ' Same rule for the right processor pair.
        If cmbFPR.SelectedIndex <> mlTempInteger And cmbCPR.SelectedIndex = 0 Then cmbCPR.SelectedIndex = cmbFPR.SelectedIndex
    End Sub

    ''' <summary>
    ''' Ticking Unknown locks the picker and writes the sentinel text that UpdateSubject later saves
    ''' as 1900-01-01 through Value. Unticking only re-enables the picker, so the sentinel stays
    ''' until the user picks another date.
    ''' </summary>
    Private Sub ckbUnknownDeL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownDeL.CheckedChanged
        If (ckbUnknownDeL.Checked = True) Then
            dtpDeafL.Enabled = False
            dtpDeafL.Text = Format("1900-01-01", "Short Date")
        Else
            dtpDeafL.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The sentinel written here is the value that dtpFOPL_LostFocus never sees as a user change,
    ''' because the picker is disabled and cannot take focus.
    ''' </summary>
    Private Sub ckbUnknownFOL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownFOL.CheckedChanged
        If (ckbUnknownFOL.Checked = True) Then
            dtpFOPL.Enabled = False
            dtpFOPL.Text = Format("1900-01-01", "Short Date")
        Else
            dtpFOPL.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' While dtpLOPL holds this sentinel text, a changed first-operation date is copied into it by
    ''' dtpFOPL_LostFocus.
    ''' </summary>
    Private Sub ckbUnknownLOL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownLOL.CheckedChanged
        If (ckbUnknownLOL.Checked = True) Then
            dtpLOPL.Enabled = False
            dtpLOPL.Text = Format("1900-01-01", "Short Date")
        Else
            dtpLOPL.Enabled = True
        End If
    End Sub

    Private Sub ckbUnknownDeR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownDeR.CheckedChanged
        If (ckbUnknownDeR.Checked = True) Then
            dtpDeafR.Enabled = False
            dtpDeafR.Text = Format("1900-01-01", "Short Date")
        Else
            dtpDeafR.Enabled = True
        End If
    End Sub

    Private Sub ckbUnknownFOR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownFOR.CheckedChanged
        If (ckbUnknownFOR.Checked = True) Then
            dtpFOPR.Enabled = False
            dtpFOPR.Text = Format("1900-01-01", "Short Date")
        Else
            dtpFOPR.Enabled = True
        End If
    End Sub

    Private Sub ckbUnknownLOR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownLOR.CheckedChanged
        If (ckbUnknownLOR.Checked = True) Then
            dtpLOPR.Enabled = False
            dtpLOPR.Text = Format("1900-01-01", "Short Date")
        Else
            dtpLOPR.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Besides the date, both agra text boxes are cleared and locked. Unchecking re-enables them
    ''' but does not restore the cleared text.
    ''' </summary>
    Private Sub ckbNoAgra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbNoAgra.CheckedChanged
        If (ckbNoAgra.Checked = True) Then
            dtpLastAgra.Enabled = False
            dtpLastAgra.Text = Format("1900-01-01", "Short Date")
            txtAgraL.Enabled = False
            txtAgraR.Enabled = False
            txtAgraL.Text = ""
            txtAgraR.Text = ""
        Else
            dtpLastAgra.Enabled = True
            txtAgraL.Enabled = True
            txtAgraR.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the birthday, which UpdateSubject writes inline as yyyy-MM-dd.
    ''' </summary>
    Private Sub ckbUnknownBirthday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownBirthday.CheckedChanged
        If (ckbUnknownBirthday.Checked = True) Then
            dtpBirthday.Enabled = False
            dtpBirthday.Text = Format("1900-01-01", "Short Date")
        Else
            dtpBirthday.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The left and right hearing-aid dates use the same lock-and-sentinel pattern.
    ''' </summary>
    Private Sub ckbUnknownHAL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownHAL.CheckedChanged
        If (ckbUnknownHAL.Checked = True) Then
            dtpHAL.Enabled = False
            dtpHAL.Text = Format("1900-01-01", "Short Date")
        Else
            dtpHAL.Enabled = True
        End If
    End Sub
    Private Sub ckbUnknownHAR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUnknownHAR.CheckedChanged
        If (ckbUnknownHAR.Checked = True) Then
            dtpHAR.Enabled = False
            dtpHAR.Text = Format("1900-01-01", "Short Date")
        Else
            dtpHAR.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This runs on every close of the form, whatever the cause, and copies the window bounds into
    ''' Options.grectAddSubject.
    ''' </summary>
    Private Sub frmSubject_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Options.grectAddSubject.Left = Me.Left
        Options.grectAddSubject.Top = Me.Top
        Options.grectAddSubject.Height = Me.Height
        Options.grectAddSubject.Width = Me.Width

        ' The whole options set is rewritten to subjects.ini under the user's application-data
        ' folder, so the saved bounds take effect the next time Options are read from that file.
        Options.WriteFile(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Subjects\subjects.ini")
    End Sub

End Class

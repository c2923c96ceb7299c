' Converts CSV rows of normally hearing subjects into SQL INSERT statements, checks CSV files for
' subjects already in the database, and handles the options, filter-checkbox and path-saving
' events of the main form. Both CSV buttons read the chosen file with CSVParser.ReadArr into a
' two-dimensional array, then pass it to Csv2Sql or CheckForExistingSubjects, which look up names
' in the subjects table of the SQLite file in DbFile. Generated SQL is only written into
' txtSQLCommands and is never run here. The filter checkboxes share bInitialzed to suppress
' re-entrant handling while one changes its partner, and they restart Timer2 for a delayed search.
Option Explicit On

Imports System.Data.SQLite
Imports System.IO

Partial Public Class frmMain

#Region "Import/Export"

    Private dtLastAction As DateTime

    ''' <summary>
    ''' Builds one INSERT per CSV data row whose name pair is not already in subjects, and returns
    ''' "" on success or an error text. The array layout it relies on is as follows: row 1 holds
    ''' column names, data rows start at 2, column 0 is the subject ID, column 2 the first name and
    ''' column 3 the last name. The statements go to txtSQLCommands and matched subjects are printed
    ''' to the console.
    ''' </summary>
    Private Function Csv2Sql(ByRef szArr(,) As String) As String

        ' A non-positive IDvalue is replaced by the next free NH id, so numbering always starts
        ' from a usable value. IDvalue itself is not advanced afterwards.
        If (IDvalue.Value <= 0) Then
            IDvalue.Value = GetNextFreeId("NH")
        End If

        Dim szSql As String = ""
        Dim lCount As Integer
        Dim szFoundSubjects As String
        ' Running typeid for generated rows, raised only when an INSERT is actually emitted. For
        ' example, a start of 100 and three new rows give typeids 100, 101 and 102.
        Dim iTypeId As Integer = IDvalue.Value
        Dim szError As String

        Dim SQLiteConnection As New SQLiteConnection
        ' Every connection in this file is built from DbFile, which txtDatabase_TextChanged keeps
        ' in step with the database text box.
        SQLiteConnection.ConnectionString = "Data Source=" + DbFile + ";"

        'open database
        SQLiteConnection.Open()

        'execute SqlCmd
        Dim SqlCmd As SQLiteCommand = SQLiteConnection.CreateCommand

        Dim SQLiteDataReader As SQLiteDataReader

        szFoundSubjects = ""
        ' lCount numbers the matches across all rows in the console report, not per CSV row.
        lCount = 0

        ' UBound with no dimension argument is the row bound. Rows 0 and 1 are skipped, so a file
        ' with only a header produces no SQL.
        For i = 2 To UBound(szArr)

            Dim tszFirstname As String = Trim(szArr(i, 2))
            Dim tszLastname As String = Trim(szArr(i, 3))
            Dim tszSubjectID As String = Trim(szArr(i, 0))
            Dim bSubjectFound As Boolean = False

            ' Blank names become the literal N/A, which both disables the duplicate lookup and is
            ' written as the stored name.
            If tszFirstname = "" Then
                tszFirstname = "N/A"
            End If

            If tszLastname = "" Then
                tszLastname = "N/A"
            End If

            'Suche nach schon existierenden Sprechernamen ==> DB
            If Not tszFirstname = "N/A" And Not tszLastname = "N/A" Then
                ' The lookup runs only when both names are real, so a row missing either name is
                ' never matched and always becomes an INSERT. The command object is reused per
                ' row, so parameters are cleared before rebinding.
                SqlCmd.CommandText = "SELECT typeid FROM subjects WHERE firstname = @firstname and lastname = @lastname"
                SqlCmd.Parameters.Clear()
                SqlCmd.Parameters.AddWithValue("@firstname", tszFirstname)
                SqlCmd.Parameters.AddWithValue("@lastname", tszLastname)

                Try
                    SQLiteDataReader = SqlCmd.ExecuteReader
                Catch
                    szError = "SQL command error:" & vbCrLf & SqlCmd.CommandText
                    ' On a failed query, control jumps past the report, leaving txtSQLCommands
                    ' unchanged and returning the error text to the caller.
                    GoTo ErrorW2Sql
                End Try

                Do While (SQLiteDataReader.Read() = True)
                    ' Each non-empty typeid adds one numbered report line (match number, NH id,
                    ' CSV ID, name). Two database rows with the same name give two lines for one
                    ' CSV row.
                    If SQLiteDataReader(0).ToString <> "" Then
                        lCount = lCount + 1
                        szFoundSubjects = szFoundSubjects & vbCrLf & TStr(lCount) & ":" & vbTab & "NH" & SQLiteDataReader(0).ToString & " -- " & vbTab & tszSubjectID & " -- " & vbTab & tszLastname & ", " & tszFirstname
                        bSubjectFound = True
                    End If
                Loop

                SQLiteDataReader.Close()

            End If

            ' A row counts as found if any matching typeid came back. Found rows get no INSERT at
            ' all; nothing is updated for them.
            If Not bSubjectFound Then        'Insert

                Dim field As String = ""
                Dim value As String = ""
                Dim phoneticsflags As Integer = 0

                'Namen neue via firstname/lastname zuordnen (part of masterkey)
                If tszFirstname = "N/A" Then
                    ' Only the N/A placeholders are added here. Real names reach the INSERT
                    ' through the column loop below, and only if the header row names those
                    ' columns.
                    AppendToString(field, "firstname", ", ", False)
                    AppendToString(value, "'N/A'", ", ", False)
                End If
                If tszLastname = "N/A" Then
                    AppendToString(field, "lastname", ", ", False)
                    AppendToString(value, "'N/A'", ", ", False)
                End If

                'save all other data
                For ii = 0 To UBound(szArr, 2)
                    ' Header cells decide the target column for each value. Columns with an empty
                    ' header, and cells that are blank after trimming, are ignored. Header names
                    ' are compared in lower case.
                    If szArr(1, ii) <> "" Then
                        If Trim(szArr(i, ii)) <> "" Then
                            Select Case LCase(szArr(1, ii))
                                ' Gender is stored as 1 for m and 2 for w. Any other value adds
                                ' neither field nor value, so the column is left out of the
                                ' INSERT.
                                Case "gender"
                                    Select Case LCase(szArr(i, ii))
                                        Case "m"
                                            AppendToString(field, szArr(1, ii), ", ", False)
                                            AppendToString(value, "1", ", ", False)
                                        Case "w"
                                            AppendToString(field, szArr(1, ii), ", ", False)
                                            AppendToString(value, "2", ", ", False)
                                    End Select
                                Case "nachsprechen"
                                    ' Each known task column sets one bit of phoneticsflags when
                                    ' its cell is non-blank, whatever the cell says. For example,
                                    ' non-blank nachsprechen and spontan cells give 1 + 256 = 257.
                                    phoneticsflags = phoneticsflags + &H1

                                Case "lesen_eberhard"
                                    phoneticsflags = phoneticsflags + &H2

                                Case "lesen_unfaelle"
                                    phoneticsflags = phoneticsflags + &H4

                                Case "lesen_nordwind"
                                    phoneticsflags = phoneticsflags + &H8

                                Case "lesen_geisterfahrer"
                                    phoneticsflags = phoneticsflags + &H10

                                Case "lesen_pv"
                                    phoneticsflags = phoneticsflags + &H20

                                ' These two headers are accepted but add nothing, neither a flag
                                ' nor a column.
                                Case "pilotstudie"

                                Case "morphonotaktik"

                                Case "spontan"
                                    phoneticsflags = phoneticsflags + &H100

                                Case "bilderbuch"
                                    phoneticsflags = phoneticsflags + &H200

                                Case "egg"
                                    phoneticsflags = phoneticsflags + &H40

                                Case "northwind"
                                    phoneticsflags = phoneticsflags + &H80

                                Case "berlin"
                                    phoneticsflags = phoneticsflags + &H400

                                Case "karawane"
                                    phoneticsflags = phoneticsflags + &H800

                                Case "a"
                                    phoneticsflags = phoneticsflags + &H1000


                                Case Else
                                    ' Any other header becomes a quoted column name. Its trimmed
                                    ' value is written as a string literal with single quotes
                                    ' doubled, so O'Neil becomes 'O''Neil'.
                                    AppendToString(field, QuoteIdentifier(szArr(1, ii)), ", ", False)
                                    AppendToString(value, "'" & Replace(Trim(szArr(i, ii)), "'", "''") & "'", ", ", False)
                            End Select
                        End If
                    End If
                Next

                ' Integer-to-Boolean test: the flags column is added only when at least one task
                ' bit was set.
                If phoneticsflags Then
                    AppendToString(field, "phoneticsflags", ", ", False)
                    AppendToString(value, TStr(phoneticsflags), ", ", False)
                End If

                If Not field = "" And Not value = "" Then
                    ' Statements accumulate, one per line. status is set to active and valid to 1,
                    ' and the created and modified dates are both today in yyyy-MM-dd form.
                    szSql = szSql & "INSERT INTO subjects (type,typeid," & field & ", status, valid, createddate, modifieddate) VALUES ('NH', " & TStr(iTypeId) & ", " & value & ", 'active', 1,'" & Format(Date.Today, "yyyy-MM-dd") & "', '" & Format(Date.Today, "yyyy-MM-dd") & "');" & vbCrLf
                    iTypeId = iTypeId + 1
                End If
            End If
        Next

        Console.WriteLine(vbCrLf & "********* FOUND NAMES **********")
        Console.WriteLine(vbCrLf & Format(Date.Now, "dd.MM.yyyy hh:mm"))
        Console.WriteLine("The following existing subjects could be found in the csv-file:")
        Console.WriteLine(szFoundSubjects)
        Console.WriteLine("********* ----------- **********")

        ' Only the text box receives the SQL; executing it is left to whatever runs the box
        ' contents.
        txtSQLCommands.Text = szSql

        SqlCmd.Dispose()
        SQLiteConnection.Close()

        Return ""

        'CSV -- Error MsgBox
ErrorW2Sql:
        'dispose SqlCmd
        SqlCmd.Dispose()

        'close database
        SQLiteConnection.Close()

        ' The error path resets the UI itself. On the success path, the calling handler does that.
        SetUIReady("")

        Return szError

    End Function

    ''' <summary>
    ''' Wraps a name in double quotes after trimming and doubles any embedded double quote, so
    ''' my"col becomes "my""col". This makes CSV header text usable as an SQL column name even with
    ''' spaces or keywords.
    ''' </summary>
    Private Function QuoteIdentifier(ByVal szName As String) As String
        Return """" & Trim(szName).Replace("""", """""") & """"
    End Function

    Private Sub txtCSVSeparator_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCSVSeparator.TextChanged
        ' Keeps the shared CSV separator in step with the text box on every keystroke.
        gszSeparator = txtCSVSeparator.Text
    End Sub

    Private Sub txtCSVQuota_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCSVQuota.TextChanged
        ' Same for the shared CSV quote character.
        gszQuota = txtCSVQuota.Text
    End Sub

    Private Sub btnNull2Empty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNull2Empty.Click

        ' Only fills the text box with UPDATE statements that replace NULLs with defaults. Text
        ' columns get '', date columns 1900-01-01, and flag-like columns 1. Nothing is executed
        ' here, and rows already non-NULL are untouched.
        txtSQLCommands.Text = "UPDATE subjects SET status='active' WHERE status IS NULL;" & vbCrLf &
"UPDATE subjects SET birthday='1900-01-01' WHERE birthday IS NULL;" & vbCrLf &
"UPDATE subjects SET nationality='' WHERE nationality IS NULL;" & vbCrLf &
"UPDATE subjects SET howrecruited='' WHERE howrecruited IS NULL;" & vbCrLf &
"UPDATE subjects SET adress='' WHERE adress IS NULL;" & vbCrLf &
"UPDATE subjects SET city='' WHERE city IS NULL;" & vbCrLf &
"UPDATE subjects SET postalcode='' WHERE postalcode IS NULL;" & vbCrLf &
"UPDATE subjects SET country='' WHERE country IS NULL;" & vbCrLf &
"UPDATE subjects SET phonepriv1='' WHERE phonepriv1 IS NULL;" & vbCrLf &
"UPDATE subjects SET phonepriv2='' WHERE phonepriv2 IS NULL;" & vbCrLf &
"UPDATE subjects SET phoneoff1='' WHERE phoneoff1 IS NULL;" & vbCrLf &
"UPDATE subjects SET phoneoff2='' WHERE phoneoff2 IS NULL;" & vbCrLf &
"UPDATE subjects SET fax1='' WHERE fax1 IS NULL;" & vbCrLf &
"UPDATE subjects SET fax2='' WHERE fax2 IS NULL;" & vbCrLf &
"UPDATE subjects SET emailadress='' WHERE emailadress IS NULL;" & vbCrLf &
"UPDATE subjects SET hal=1 WHERE hal IS NULL;" & vbCrLf &
"UPDATE subjects SET haldate='1900-01-01' WHERE haldate IS NULL;" & vbCrLf &
"UPDATE subjects SET har=1 WHERE har IS NULL;" & vbCrLf &
"UPDATE subjects SET hardate='1900-01-01' WHERE hardate IS NULL;" & vbCrLf &
"UPDATE subjects SET deafldate='1900-01-01' WHERE deafldate IS NULL;" & vbCrLf &
"UPDATE subjects SET firstopldate='1900-01-01' WHERE firstopldate IS NULL;" & vbCrLf &
"UPDATE subjects SET firstoplcomment='' WHERE firstoplcomment IS NULL;" & vbCrLf &
"UPDATE subjects SET lastopldate='1900-01-01' WHERE lastopldate IS NULL;" & vbCrLf &
"UPDATE subjects SET lastoplcomment='' WHERE lastoplcomment IS NULL;" & vbCrLf &
"UPDATE subjects SET firstimplantl=1 WHERE firstimplantl IS NULL;" & vbCrLf &
"UPDATE subjects SET currentimplantl=1 WHERE currentimplantl IS NULL;" & vbCrLf &
"UPDATE subjects SET firstprocl=1 WHERE firstprocl IS NULL;" & vbCrLf &
"UPDATE subjects SET currentprocl=1 WHERE currentprocl IS NULL;" & vbCrLf &
"UPDATE subjects SET deafrdate='1900-01-01' WHERE deafrdate IS NULL;" & vbCrLf &
"UPDATE subjects SET firstoprdate='1900-01-01' WHERE firstoprdate IS NULL;" & vbCrLf &
"UPDATE subjects SET firstoprcomment='' WHERE firstoprcomment IS NULL;" & vbCrLf &
"UPDATE subjects SET lastoprdate='1900-01-01' WHERE lastoprdate IS NULL;" & vbCrLf &
"UPDATE subjects SET lastoprcomment='' WHERE lastoprcomment IS NULL;" & vbCrLf &
"UPDATE subjects SET firstimplantr=1 WHERE firstimplantr IS NULL;" & vbCrLf &
"UPDATE subjects SET currentimplantr=1 WHERE currentimplantr IS NULL;" & vbCrLf &
"UPDATE subjects SET firstprocr=1 WHERE firstprocr IS NULL;" & vbCrLf &
"UPDATE subjects SET currentprocr=1 WHERE currentprocr IS NULL;" & vbCrLf &
"UPDATE subjects SET etiology='' WHERE etiology IS NULL;" & vbCrLf &
"UPDATE subjects SET lastagra='1900-01-01' WHERE lastagra IS NULL;" & vbCrLf &
"UPDATE subjects SET agral='' WHERE agral IS NULL;" & vbCrLf &
"UPDATE subjects SET agrar='' WHERE agrar IS NULL;" & vbCrLf &
"UPDATE subjects SET otherimpairments='' WHERE otherimpairments IS NULL;" & vbCrLf &
"UPDATE subjects SET extstudies='' WHERE extstudies IS NULL;" & vbCrLf &
"UPDATE subjects SET aristudies='' WHERE aristudies IS NULL;" & vbCrLf &
"UPDATE subjects SET comments='' WHERE comments IS NULL;" & vbCrLf &
"UPDATE subjects SET confidentalcomments='' WHERE confidentalcomments IS NULL;" & vbCrLf &
"UPDATE subjects SET carlicense='' WHERE carlicense IS NULL;" & vbCrLf &
"UPDATE subjects SET banknr='' WHERE banknr IS NULL;" & vbCrLf &
"UPDATE subjects SET accountnr='' WHERE accountnr IS NULL;" & vbCrLf &
"UPDATE subjects SET valid=1 WHERE valid IS NULL;" & vbCrLf &
"UPDATE subjects SET phoneticsid='' WHERE phoneticsid IS NULL;" & vbCrLf &
"UPDATE subjects SET education='' WHERE education IS NULL;" & vbCrLf &
"UPDATE subjects SET matlabparameters='' WHERE matlabparameters IS NULL;" & vbCrLf &
"UPDATE subjects SET createddate='' WHERE createddate IS NULL;" & vbCrLf &
"UPDATE subjects SET modifieddate='' WHERE modifieddate IS NULL;"

    End Sub

    ''' <summary>
    ''' Picks a CSV file, parses it, and lists subjects whose name pair already exists, without
    ''' generating any SQL. Cancel simply restores the UI.
    ''' </summary>
    Private Sub btnCheckCsvForExistingSubjects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckCsvForExistingSubjects.Click
        Dim szRetVal As String
        Dim szArr(,) As String = Nothing
        Dim oCsvRead As CSVParser
        Dim OpenDlg As OpenFileDialog
        Dim szFileName As String
        Dim szStrippedName As String

        SetUIBusy()

        OpenDlg = New OpenFileDialog()
        OpenDlg.InitialDirectory = gszCurrentDir
        OpenDlg.Title = "Import csv"
        OpenDlg.FileName = ""
        OpenDlg.CheckFileExists = True
        OpenDlg.CheckPathExists = True
        OpenDlg.Filter = "CSV file (*.csv)|*.csv|All Files (*.*)|*.*"
        OpenDlg.FilterIndex = 1
        OpenDlg.DefaultExt = "*.csv"
        OpenDlg.SupportMultiDottedExtensions = True
        If Not OpenDlg.ShowDialog() = DialogResult.OK Then
            SetUIReady("")
            Return
        End If

        'Check CSV File for existing subjects
        szFileName = OpenDlg.FileName
        szStrippedName = New System.IO.FileInfo(OpenDlg.FileName).Name

        oCsvRead = New CSVParser

        ' ReadArr fills szArr and returns "" on success. Any non-empty text, from parsing or from
        ' the check, ends in the critical message box below.
        szRetVal = oCsvRead.ReadArr(szFileName, szArr, Nothing)
        If szRetVal = "" Then
            szRetVal = CheckForExistingSubjects(szArr)
            If szRetVal = "" Then
                SetUIReady("")
                Return
            End If
        End If

        MsgBox(szRetVal, MsgBoxStyle.Critical, My.Application.Info.Title)

        SetUIReady("")

    End Sub

    ''' <summary>
    ''' Reports, in txtSQLCommands, every database typeid whose first and last name equal a CSV
    ''' row's names, using the same column layout as Csv2Sql. It returns "" or an error text.
    ''' </summary>
    Private Function CheckForExistingSubjects(ByVal szArr(,) As String) As String
        Dim szFoundSubjects As String
        Dim szError As String = ""

        SetUIBusy()

        Dim SQLiteConnection As New SQLiteConnection
        SQLiteConnection.ConnectionString = "Data Source=" + DbFile + ";"

        'open database
        SQLiteConnection.Open()

        'execute SqlCmd
        Dim SqlCmd As SQLiteCommand = SQLiteConnection.CreateCommand

        Dim SQLiteDataReader As SQLiteDataReader

        szFoundSubjects = "The following existing subjects could be found in the csv-file:" & vbCrLf


        For i = 2 To UBound(szArr)

            ' Unlike Csv2Sql, names are not trimmed here, so stray spaces in the CSV prevent a
            ' match.
            Dim tszFirstname As String = szArr(i, 2)
            Dim tszLastname As String = szArr(i, 3)
            Dim tszSubjectID As String = szArr(i, 0)
            ' The query runs when at least one name is non-empty. An empty name is then matched
            ' literally against empty database values.
            If Not tszFirstname = "" Or Not tszLastname = "" Then
                'Suche nach schon existierenden Sprechernamen ==> DB
                SqlCmd.CommandText = "SELECT typeid FROM subjects WHERE firstname = @firstname and lastname = @lastname"
                SqlCmd.Parameters.Clear()
                SqlCmd.Parameters.AddWithValue("@firstname", tszFirstname)
                SqlCmd.Parameters.AddWithValue("@lastname", tszLastname)

                Try
                    SQLiteDataReader = SqlCmd.ExecuteReader
                Catch
                    szError = "SQL command error:" & vbCrLf & SqlCmd.CommandText
                    GoTo ErrorCheck
                End Try

                Do While (SQLiteDataReader.Read() = True)
                    If SQLiteDataReader(0).ToString <> "" Then
                        szFoundSubjects = szFoundSubjects & vbCrLf & "NH" & SQLiteDataReader(0).ToString & " -- " & vbTab & tszSubjectID & " -- " & vbTab & tszLastname & ", " & tszFirstname
                    End If
                Loop

                SQLiteDataReader.Close()

            End If
        Next

        ' Only reached without error. A failed query jumps past this, so the box keeps its
        ' previous text.
        txtSQLCommands.Text = szFoundSubjects

' Shared cleanup for both success and error, closing command and connection and resetting the UI
' before the error text, or "", is returned.
ErrorCheck:

        'dispose SqlCmd
        SqlCmd.Dispose()

        'close database
        SQLiteConnection.Close()

        SetUIReady("")

        Return szError

    End Function

    Private Sub ckbPhonetics_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbPhonetics.CheckedChanged
        ' Bold text marks active filter checkboxes. The same pattern repeats in the other checkbox
        ' handlers.
        If ckbPhonetics.Checked Then
            ckbPhonetics.Font = New System.Drawing.Font(ckbPhonetics.Font, FontStyle.Bold)
        Else
            ckbPhonetics.Font = New System.Drawing.Font(ckbPhonetics.Font, FontStyle.Regular)
        End If

        ' With no hearing type selected, a search would show nothing. The user is warned and the
        ' search timer is not restarted.
        If (ckbPhonetics.Checked And (Not (ckbShowCI.Checked)) And (Not (ckbShowHI.Checked)) And (Not (ckbShowNH.Checked))) Then
            MsgBox("Select at least one of the available hearing types (NH, CI, HI) to display subjects!", MsgBoxStyle.Exclamation, "No hearing types selected")
            SetUIReady("")
            Return
        End If

        ' Restarting Timer2 delays the search until changes stop. A non-positive AutoSearchTimer
        ' value turns automatic searching off, and nothing runs before the form has finished
        ' initialising.
        If bInitialzed Then
            Timer2.Stop()
            If Not AutoSearchTimer.Value <= 0 Then Timer2.Start()
        End If

    End Sub

    Private Sub txtSQLCommands_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSQLCommands.MouseDoubleClick
        ' Double-clicking an empty box loads a template of ALTER TABLE statements that add the
        ' newer subject columns. Existing text is never overwritten.
        If txtSQLCommands.Text = "" Then
            txtSQLCommands.Text = "UPDATE subjects SET status='active' WHERE status IS NULL;" & vbCrLf & vbCrLf &
"ALTER TABLE subjects ADD gender INTEGER DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD recordsdate DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD agerecords DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD birthplace DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD smoker DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD phoneticsflags INTEGER DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD phoneticsproject DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD records2 DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD phoneticscomments DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD relatives DEFAULT '' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD education2 INTEGER DEFAULT '0' NOT NULL;" & vbCrLf &
"ALTER TABLE subjects ADD language DEFAULT '' NOT NULL;"
        End If
    End Sub

    Private Sub txtDatabase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDatabase.TextChanged
        ' Every later connection in this file reads DbFile, so editing the path switches databases
        ' immediately.
        DbFile = txtDatabase.Text
    End Sub

    ''' <summary>
    ''' Picks a CSV file, parses it and hands the array to Csv2Sql. Cancel restores the UI without
    ''' doing anything.
    ''' </summary>
    Private Sub btnImportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV.Click
        Dim szRetVal As String
        Dim szArr(,) As String = Nothing
        Dim oCsvRead As CSVParser
        Dim OpenDlg As OpenFileDialog
        Dim szFileName As String
        Dim szStrippedName As String

        SetUIBusy()

        OpenDlg = New OpenFileDialog()
        OpenDlg.InitialDirectory = gszCurrentDir
        OpenDlg.Title = "Import csv"
        OpenDlg.FileName = ""
        OpenDlg.CheckFileExists = True
        OpenDlg.CheckPathExists = True
        OpenDlg.Filter = "CSV file (*.csv)|*.csv|All Files (*.*)|*.*"
        OpenDlg.FilterIndex = 1
        OpenDlg.DefaultExt = "*.csv"
        OpenDlg.SupportMultiDottedExtensions = True
        If Not OpenDlg.ShowDialog() = DialogResult.OK Then
            SetUIReady("")
            Return
        End If

        szFileName = OpenDlg.FileName
        szStrippedName = New System.IO.FileInfo(OpenDlg.FileName).Name

        oCsvRead = New CSVParser

        szRetVal = oCsvRead.ReadArr(szFileName, szArr, Nothing)
        If szRetVal = "" Then
            szRetVal = Csv2Sql(szArr)
            If szRetVal = "" Then
                SetUIReady("")
                Return
            End If
        End If

        MsgBox(szRetVal, MsgBoxStyle.Critical, My.Application.Info.Title)

        SetUIReady("")
    End Sub

    Private Sub ckbNewsletter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbNewsletter.CheckedChanged
        If ckbNewsletter.Checked Then
            ckbNewsletter.Font = New System.Drawing.Font(ckbNewsletter.Font, FontStyle.Bold)
        Else
            ckbNewsletter.Font = New System.Drawing.Font(ckbNewsletter.Font, FontStyle.Regular)
        End If

        ' Same guard as the phonetics checkbox: no hearing type selected means a warning and no
        ' search restart.
        If (ckbNewsletter.Checked And (Not (ckbShowCI.Checked)) And (Not (ckbShowHI.Checked)) And (Not (ckbShowNH.Checked))) Then
            MsgBox("Select at least one of the available hearing types (NH, CI, HI) to display subjects!", MsgBoxStyle.Exclamation, "No hearing types selected")
            SetUIReady("")
            Return
        End If

        If bInitialzed Then
            Timer2.Stop()
            If Not AutoSearchTimer.Value <= 0 Then Timer2.Start()
        End If
    End Sub

    Private Sub ckbF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbF.CheckedChanged
        If ckbF.Checked Then
            ckbF.Font = New System.Drawing.Font(ckbF.Font, FontStyle.Bold)
            ' Checking F unchecks M. bInitialzed is cleared meanwhile so M's handler only updates
            ' its font and does not restart the timer a second time. Unchecking F leaves M as it
            ' is, so both can be off.
            If bInitialzed Then
                bInitialzed = False
                ckbM.Checked = Not ckbF.Checked
                bInitialzed = True
            End If
        Else
            ckbF.Font = New System.Drawing.Font(ckbF.Font, FontStyle.Regular)
        End If
        If bInitialzed Then
            Timer2.Stop()
            If Not AutoSearchTimer.Value <= 0 Then Timer2.Start()
        End If
    End Sub

    Private Sub ckbM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbM.CheckedChanged
        If ckbM.Checked Then
            ckbM.Font = New System.Drawing.Font(ckbM.Font, FontStyle.Bold)
            ' Mirror of the F handler: checking M unchecks F with the partner's timer handling
            ' suppressed.
            If bInitialzed Then
                bInitialzed = False
                ckbF.Checked = Not ckbM.Checked
                bInitialzed = True
            End If
        Else
            ckbM.Font = New System.Drawing.Font(ckbM.Font, FontStyle.Regular)
        End If

        If bInitialzed Then
            Timer2.Stop()
            If Not AutoSearchTimer.Value <= 0 Then Timer2.Start()
        End If
    End Sub

#End Region

    Private Sub txtPreview_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPreview.KeyDown

        Select Case e.KeyCode

            ' Ctrl+A selects all text in the preview box.
            Case Keys.A
                If e.Control Then

                    txtPreview.SelectAll()

                End If
        End Select

    End Sub

    Private Sub txtOptionsFile_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtOptionsFile.KeyDown

        Select Case e.KeyCode

            Case Keys.A
                ' Ctrl+A selects all text in the options file box.
                If e.Control Then

                    txtOptionsFile.SelectAll()

                End If
        End Select

    End Sub

    Private Sub cmbOptionsReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOptionsReset.Click
        ' Answering No leaves options and the running application untouched.
        If MsgBox("Application will be restarted and options will be reset to default." & vbCrLf &
                   "Do you want to continue?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reset Options") = MsgBoxResult.No Then
            Return
        End If
        ' The options file lives under the user's application data folder in a Subjects subfolder.
        ' If deleting it fails, a message is shown but the restart still happens.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Subjects\subjects.ini") Then
            Try
                File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Subjects\subjects.ini")
            Catch
                MsgBox(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Subjects\subjects.ini" & vbCrLf &
                        "could not be deleted. Please delete options file manually")
            End Try
        End If

        ' The reset flag is raised before Application.Restart, which closes this instance and
        ' starts a new one.
        bResetOptions = True
        Application.Restart()

    End Sub

    Private Sub ckbUniLat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUniLat.CheckedChanged
        If ckbUniLat.Checked Then
            ckbUniLat.Font = New System.Drawing.Font(ckbUniLat.Font, FontStyle.Bold)
            ' Checking unilateral unchecks bilateral, with bInitialzed cleared so the partner
            ' handler neither re-toggles nor restarts the timer.
            If bInitialzed Then
                bInitialzed = False
                ckbBiLat.Checked = Not ckbUniLat.Checked
                bInitialzed = True
            End If
        Else
            ckbUniLat.Font = New System.Drawing.Font(ckbUniLat.Font, FontStyle.Regular)
        End If

        If bInitialzed Then
            Timer2.Stop()
            If Not AutoSearchTimer.Value <= 0 Then Timer2.Start()
        End If
    End Sub

    Private Sub ckbBiLat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbBiLat.CheckedChanged
        If ckbBiLat.Checked Then
            ckbBiLat.Font = New System.Drawing.Font(ckbBiLat.Font, FontStyle.Bold)
            ' Mirror of the unilateral handler: checking bilateral unchecks unilateral.
            If bInitialzed Then
                bInitialzed = False
                ckbUniLat.Checked = Not ckbBiLat.Checked
                bInitialzed = True
            End If
        Else
            ckbBiLat.Font = New System.Drawing.Font(ckbBiLat.Font, FontStyle.Regular)
        End If

        If bInitialzed Then
            Timer2.Stop()
            If Not AutoSearchTimer.Value <= 0 Then Timer2.Start()
        End If
    End Sub

    Private Sub CreditsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditsToolStripMenuItem.Click
        MsgBox("Subjects Main Developers" & vbCrLf &
               "       Jane Doe" & vbCrLf &
               "       John Roe" & vbCrLf & vbCrLf &
               "Icon Subjects (from v5.0)" & vbCrLf &
               "       Alex Sample", MsgBoxStyle.Information, "Credits")
    End Sub

    Private Sub btnShowInExplorerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowInExplorerID.Click
        ShowInExplorer(True)
    End Sub

    Private Sub btnPathsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPathsSave.Click

        SetUIBusy()
        Dim SqlCmd As SQLiteCommand
        Dim SQLiteConnection As New SQLiteConnection
        SQLiteConnection.ConnectionString = "Data Source=" + DbFile + ";"
        SQLiteConnection.Open()

        'update the config table
        SqlCmd = SQLiteConnection.CreateCommand

        ' Each of the three paths is written with its own UPDATE, matched by preference key. A
        ' missing key changes nothing and raises no error, and a failure in one update shows a
        ' message but does not stop the next.
        SqlCmd.CommandText = "UPDATE preferences SET value=@value WHERE key = 'dirmainexperiments'"
        SqlCmd.Parameters.AddWithValue("@value", txtDirMainExperiments.Text)

        Try
            SqlCmd.ExecuteNonQuery()
        Catch
            MsgBox("Error when setting database update path.", MsgBoxStyle.Critical)
        End Try

        SqlCmd = SQLiteConnection.CreateCommand

        ' Same update for the experiments ID directory preference.
        SqlCmd.CommandText = "UPDATE preferences SET value=@value WHERE key = 'dirmainexperimentsid'"
        SqlCmd.Parameters.AddWithValue("@value", txtDirMainExperimentsID.Text)

        Try
            SqlCmd.ExecuteNonQuery()
        Catch
            MsgBox("Error when setting database update path.", MsgBoxStyle.Critical)
        End Try

        'config
        SqlCmd = SQLiteConnection.CreateCommand

        ' Same update for the software update directory preference. On failure, the connection is
        ' closed before the message is shown.
        SqlCmd.CommandText = "UPDATE preferences SET value=@value WHERE key = 'dirupdatesoftware'"
        SqlCmd.Parameters.AddWithValue("@value", txtUpdatePath.Text)

        Try
            SqlCmd.ExecuteNonQuery()
        Catch
            SQLiteConnection.Close()
            MsgBox("Error when setting database update path.", MsgBoxStyle.Critical)
        End Try

        'dispose SqlCmd
        SqlCmd.Dispose()

        'close database
        SQLiteConnection.Close()

        SetUIReady("")

    End Sub

End Class

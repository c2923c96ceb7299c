''' <summary>
''' Keeps program settings in a text file of name=value lines and applies them to module variables
''' and directly to frmMain's controls. ReadFile reads the file byte by byte, cuts it into lines at
''' carriage returns and passes each line to ParseLine, which splits name from value and hands both
''' to GetParameter. WriteFile recreates the file, and WriteAllParameters emits each setting through
''' WriteLine. Reading and writing both use file number 1, so that number must be open while lines
''' are read or written. ClearParameters sets defaults, and a later read overwrites only the keys
''' present in the file.
''' </summary>
Module Options
    ''' <summary>
    ''' Position, size and window state of one form, remembered between runs.
    ''' </summary>
    Structure RECT
        Dim Left As Integer
        Dim Top As Integer
        Dim Width As Integer
        Dim Height As Integer
        Dim WindowState As System.Windows.Forms.FormWindowState
    End Structure
    Private Declare Sub ClipCursorRect Lib "user32" Alias "ClipCursor" (ByRef lpRect As RECT)

    Public gszSeparator$
    Public gszQuota$
    ''' <summary>
    ''' Reset by ClearParameters to the application's own folder.
    ''' </summary>
    Public gszCurrentDir$
    Public grectMain As RECT
    Public grectAddSubject As RECT
    Public grectProgress As RECT
    ''' <summary>
    ''' Defaults to 8.25 in ClearParameters.
    ''' </summary>
    Public gsFontSize As Single

    ' ******************************************************************************************
    Private Sub GetParameter(ByVal szName$, ByVal szValue$)
        ' ParseLine has already lowercased and right-trimmed the name, so keys match regardless of
        ' case; names not listed reach Case Else and are ignored. Booleans are stored as -1 or 0,
        ' and because CBool treats any nonzero number as True, Val("-1") gives -1 and then True.
        Select Case szName
            Case "current directory"
                gszCurrentDir = szValue
            Case "main window left"
                grectMain.Left = CInt(Val(szValue))
            Case "main window width"
                grectMain.Width = CInt(Val(szValue))
            Case "main window top"
                grectMain.Top = CInt(Val(szValue))
            Case "main window height"
                grectMain.Height = CInt(Val(szValue))
            Case "main window state"
                ' The stored number is cast straight to the enum, so 2 becomes
                ' FormWindowState.Maximized.
                grectMain.WindowState = CType(CInt(Val(szValue)), System.Windows.Forms.FormWindowState)
            Case "addsubjects window left"
                grectAddSubject.Left = CInt(Val(szValue))
            Case "addsubjects window width"
                grectAddSubject.Width = CInt(Val(szValue))
            Case "addsubjects window top"
                grectAddSubject.Top = CInt(Val(szValue))
            Case "addsubjects window height"
                grectAddSubject.Height = CInt(Val(szValue))
            Case "show nh"
                frmMain.ckbShowNH.Checked = CBool(Val(szValue))
            Case "show ci"
                frmMain.ckbShowCI.Checked = CBool(Val(szValue))
            Case "show hi"
                frmMain.ckbShowHI.Checked = CBool(Val(szValue))
            Case "show phonetics"
                frmMain.ckbPhonetics.Checked = CBool(Val(szValue))
            Case "show newsletter"
                frmMain.ckbNewsletter.Checked = CBool(Val(szValue))
            Case "show male"
                frmMain.ckbM.Checked = CBool(Val(szValue))
            Case "show female"
                frmMain.ckbF.Checked = CBool(Val(szValue))
            Case "show inactive"
                frmMain.ckbInactive.Checked = CBool(Val(szValue))
            Case "search string"
                ' The text is applied only if Remember Search is already checked.
                ' WriteAllParameters writes "Remember Search" before "Search String", so in a file
                ' written here the checkbox is set first. Tabs are turned back into CR LF line
                ' breaks.
                If frmMain.ckbRememberSearch.Checked And szValue <> "" Then
                    frmMain.txtSearch.Text = Replace(szValue, vbTab, vbCrLf)
                End If
            Case "include headers"
                frmMain.ckbIncludeHeadersInClipboard.Checked = CBool(Val(szValue))
            Case "auto search timer"
                frmMain.AutoSearchTimer.Value = CInt(Val(szValue))
            Case "csv separator"
                frmMain.txtCSVSeparator.Text = szValue
            Case "csv quota"
                frmMain.txtCSVQuota.Text = szValue
            Case "font size"
                gsFontSize = CSng(Val(szValue))
            Case "database"
                If szValue <> "" Then frmMain.txtDatabase.Text = szValue
            Case "remember search"
                frmMain.ckbRememberSearch.Checked = CBool(Val(szValue))
            Case "include headers"
                frmMain.ckbIncludeHeadersInClipboard.Checked = CBool(Val(szValue))
            Case "hide empty columns"
                frmMain.ckbHideEmptyCols.Checked = CBool(Val(szValue))
            Case "dates sortable"
                frmMain.ckbDatesSortable.Checked = CBool(Val(szValue))
            Case "auto size of columns"
                frmMain.cmbAutoSize.SelectedIndex = CInt(Val(szValue))
            Case Else
        End Select
    End Sub

    ' ******************************************************************************************
    Private Sub WriteAllParameters()
        WriteLine("Current Directory", gszCurrentDir)
        WriteLine("Main Window Left", TStr(grectMain.Left))
        WriteLine("Main Window Width", TStr(grectMain.Width))
        WriteLine("Main Window Top", TStr(grectMain.Top))
        WriteLine("Main Window Height", TStr(grectMain.Height))
        ' The state is taken from the live form, not from grectMain.WindowState.
        WriteLine("Main Window State", TStr(CInt(frmMain.WindowState)))
        WriteLine("AddSubjects Window Left", TStr(grectAddSubject.Left))
        WriteLine("AddSubjects Window Width", TStr(grectAddSubject.Width))
        WriteLine("AddSubjects Window Top", TStr(grectAddSubject.Top))
        WriteLine("AddSubjects Window Height", TStr(grectAddSubject.Height))
        ' CInt(True) is -1 in VB, so a checked box is written as "-1".
        WriteLine("Show NH", TStr(CInt(frmMain.ckbShowNH.Checked)))
        WriteLine("Show CI", TStr(CInt(frmMain.ckbShowCI.Checked)))
        WriteLine("Show HI", TStr(CInt(frmMain.ckbShowHI.Checked)))
        WriteLine("Show Phonetics", TStr(CInt(frmMain.ckbPhonetics.Checked)))
        WriteLine("Show Newsletter", TStr(CInt(frmMain.ckbNewsletter.Checked)))
        WriteLine("Show Male", TStr(CInt(frmMain.ckbM.Checked)))
        WriteLine("Show Female", TStr(CInt(frmMain.ckbF.Checked)))
        WriteLine("Show Inactive", TStr(CInt(frmMain.ckbInactive.Checked)))
        ' The value goes through the Double overload, so 1.5 is written as "1.5"; Str always uses
        ' a period, which Val reads back regardless of locale.
        WriteLine("Auto Search Timer", TStr(CDbl(frmMain.AutoSearchTimer.Value)))
        WriteLine("Remember Search", TStr(CInt(frmMain.ckbRememberSearch.Checked)))
        If frmMain.ckbRememberSearch.Checked Then
            ' Line breaks, both CR LF and a lone LF, become tabs so the whole search text fits on
            ' one line of the file.
            WriteLine("Search String", Replace$(Replace$(frmMain.txtSearch.Text, vbCrLf, vbTab), vbLf, vbTab))
        End If
        WriteLine("Include Headers", TStr(CInt(frmMain.ckbIncludeHeadersInClipboard.Checked)))
        WriteLine("CSV Separator", frmMain.txtCSVSeparator.Text)
        WriteLine("CSV Quota", frmMain.txtCSVQuota.Text)
        WriteLine("Font Size", TStr(CDbl(gsFontSize)))
        WriteLine("Hide Empty Columns", TStr(CInt(frmMain.ckbHideEmptyCols.Checked)))
        WriteLine("Dates Sortable", TStr(CInt(frmMain.ckbDatesSortable.Checked)))
        WriteLine("Database", frmMain.txtDatabase.Text)
        WriteLine("Auto Size of Columns", TStr(frmMain.cmbAutoSize.SelectedIndex))

    End Sub

    ' ******************************************************************************************
    Public Sub ClearParameters()
        ' Call this before ReadFile so that keys missing from the file keep these values; widths
        ' and heights are not reset here.
        gszCurrentDir = My.Application.Info.DirectoryPath
        grectMain.Left = 0
        grectMain.Top = 0
        grectAddSubject.Left = 0
        grectAddSubject.Top = 0
        gsFontSize = 8.25!
        frmMain.cmbAutoSize.SelectedIndex = 2
    End Sub

    ' ******************************************************************************************
    Public Sub WriteFile(ByVal szFileName As String)

        On Error GoTo ErrHand
        ' Binary mode does not truncate an existing file, so the old file is deleted to keep stale
        ' bytes from trailing a shorter new content.
        If Dir(szFileName) <> "" Then
            Kill(szFileName)
        End If
        If Dir(szFileName) = Nothing Then
            ' Ensures the Subjects folder under the user's application data exists;
            ' CreateDirectory does nothing if it is already there.
            System.IO.Directory.CreateDirectory(Environment.GetFolderPath _
            (Environment.SpecialFolder.ApplicationData) & "\Subjects")
        End If
        ' WriteLine writes to file number 1, so it must be opened under that number before
        ' WriteAllParameters runs.
        FileOpen(1, szFileName, OpenMode.Binary)

        WriteAllParameters()

        FileClose(1)
        Exit Sub

ErrHand:
        ' Any failure ends here; the message shows the file name and the file number is closed so
        ' a later open can reuse it.
        MsgBox("Error " & Err.Description & vbCrLf & " while writing options file:" & vbCrLf & szFileName, MsgBoxStyle.Critical, My.Application.Info.Title)
        FileClose(1)

    End Sub

    ' ******************************************************************************************
    Public Function ReadFile(ByVal szFileName As String) As String

        Dim c As Byte
        Dim szData As String

        ' A missing file is first written from the current values, so the read below always finds
        ' a file.
        If Dir(szFileName) = "" Then WriteFile(szFileName)

        Try
            FileOpen(1, szFileName, OpenMode.Binary)
        Catch
            ' When the file cannot be opened, the function returns "" without parsing, leaving the
            ' settings as they were, and can open Explorer on the application-data folder named
            ' after the program's title.
            If MsgBox("Options file " & szFileName & " cannot be opened, maybe because of insufficient permissions! Default Options are loaded and changes cannot be saved!" & vbCrLf & vbCrLf & "Do you want to open the folder to change the file permissions or manually delete file?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), My.Application.Info.Title) = MsgBoxResult.Yes Then
                Shell("explorer " & Chr(34) & System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Application.Info.Title, AppWinStyle.NormalFocus)
            End If
            FileClose(1)
            ReadFile = ""
            Exit Function
        End Try
' Each pass builds one line: bytes are appended until a CR (13) or the end of the file. For
' example, "A=1" CR LF "B=2" CR LF yields "A=1", then the LF is skipped, then "B=2".
NextLine:
        szData = ""
NextChar:
        FileGet(1, c)
        If c <> 13 Then
            szData = szData & Chr(c)
        End If
        If c <> 13 And Not EOF(1) Then
            GoTo NextChar
        End If
        ParseLine(szData)
        szData = ""
        If Not EOF(1) Then
            ' Consumes the byte after the CR, which WriteLine always writes as LF, so it never
            ' starts the next line.
            FileGet(1, c)
        End If
        ' Stops when the file is used up after a line; a final line without a CR is still parsed,
        ' because the loop above also ends at end of file.
        If Not EOF(1) Then
            GoTo NextLine
        End If

        FileClose(1)

        ' The result is always an empty string.
        ReadFile = ""
End Function

    ' ******************************************************************************************
    Private Sub ParseLine(ByVal szData As String)

        Dim i As Integer
        Dim szName As String
        Dim szValue As String

        ' For "Main Window Left = 120", the name is everything before the "=", trimmed on the
        ' right and lowercased to "main window left", and the value " 120" is left-trimmed to
        ' "120". Lines with no "=" are ignored.
        i = InStr(szData, "=")
        If i = 0 Then Exit Sub

        szName = Left$(szData, i - 1)
        szValue = Mid$(szData, i + 1)
        szName = LCase(szName)
        szName = RTrim(szName)
        szValue = LTrim(szValue)

        ' A value that its setting cannot take, such as a list index out of range, is skipped, so
        ' the rest of the file is still read and the file is closed.
        Try
            GetParameter(szName, szValue)
        Catch
        End Try

    End Sub

    ' ******************************************************************************************
    Private Sub WriteLine(ByVal szName As String, ByVal varValue As String)

        Dim szData As String
        Dim i As Integer

        ' Each character is written as one byte from Asc, then CR and LF end the line; ReadFile
        ' splits on the CR and skips the LF.
        szData = szName & "=" & varValue
        For i = 1 To Len(szData)
            FilePut(1, CByte(Asc(Mid$(szData, i, 1))))
        Next
        FilePut(1, CByte(13))
        FilePut(1, CByte(10))

    End Sub

    ' ******************************************************************************************
    Public Function TStr(ByVal X As Double) As String
        ' Str puts a leading space before non-negative numbers, so Str(120) is " 120" and TStr
        ' gives "120"; a negative -3 stays "-3".
        TStr = Str(X)
        TStr = LTrim(TStr)
    End Function

    ' ******************************************************************************************
    Public Function TStr(ByVal X As Integer) As String
        ' Same trimming for Integers, so a checkbox value of -1 is written as "-1".
        TStr = Str(X)
        TStr = LTrim(TStr)
    End Function

End Module

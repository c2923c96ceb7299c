Imports System.Data.SQLite
Imports System.Reflection
Imports System.Threading
Imports Subjects

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on a UI thread of their own, on a database made in a temporary folder,
''' and answers the modal windows that the program opens.
''' </summary>
Public Module UI

    ''' <summary>
    ''' What the next modal windows get, in order: a DialogResult closes a message box or form with
    ''' it, a String is the path typed into a file dialog, an Action works on the form itself.
    ''' </summary>
    Public Answers As New Queue(Of Object)
    ''' <summary>The texts of the modal windows answered so far.</summary>
    Public Messages As New List(Of String)
    Public TempDir As String

    Public Sub RunUI(body As Action)
        Answers.Clear()
        Messages.Clear()
        Handled.Clear()
        TempDir = Path.Combine(Path.GetTempPath(), "subjects-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(TempDir)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", TempDir)
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim tmr As New System.Windows.Forms.Timer With {.Interval = 100}
                                AddHandler tmr.Tick, AddressOf AnswerModal
                                tmr.Start()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                End Try
                                tmr.Dispose()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("Still open after: " & String.Join(" | ", Messages))
        If err IsNot Nothing Then Throw New Exception(err.ToString())
    End Sub

    ''' <summary>The next modal window is a form of type T that the action works on.</summary>
    Public Sub OnShown(Of T As Form)(action As Action(Of T))
        Answers.Enqueue(New Action(Of Form)(Sub(f) action(CType(f, T))))
    End Sub

    Private ReadOnly Handled As New List(Of Form)
    Private ReadOnly Acting As New List(Of Form)

    Private Sub AnswerModal(sender As Object, e As EventArgs)
        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
        If f Is Nothing Then Return
        If Handled.Contains(f) Then
            ' left open by its answer: closed, so that no test waits for it
            If Not Acting.Contains(f) Then f.DialogResult = DialogResult.Cancel
            Return
        End If
        Handled.Add(f)
        Dim text As Object = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)
        Messages.Add(If(text, f.Text))
        Dim answer As Object = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Cancel)
        If TypeOf answer Is DialogResult Then
            f.DialogResult = answer
        Else
            ' a timer of its own answers the windows that the answer opens (a file dialog's overwrite
            ' question too): a timer does not tick again while its own Tick runs
            Dim nested As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler nested.Tick, AddressOf AnswerModal
            nested.Start()
            Acting.Add(f)
            If TypeOf answer Is String Then
                Dim box As Control = AllControls(f).First(Function(c) TypeOf c Is ComboBox AndAlso c.Enabled AndAlso c.Visible AndAlso Not CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList)
                box.Text = answer
                CType(AllControls(f).First(Function(c) TypeOf c Is Button AndAlso (c.Text.Contains("Save") OrElse c.Text.Contains("Open"))), Button).PerformClick()
            Else
                CType(answer, Action(Of Form))(f)
            End If
            Acting.Remove(f)
            nested.Dispose()
        End If
    End Sub

    Private Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Calls a method of the program's own, such as an event handler, by its name.</summary>
    Public Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = target.GetType().GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).First(Function(x) x.Name = name)
        If args.Length = 0 AndAlso m.GetParameters().Length = 2 Then args = {Nothing, EventArgs.Empty}
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Throw
        End Try
    End Function

    Public Function Main() As frmMain
        Return Global.Subjects.My.MyProject.Forms.frmMain
    End Function

    Public Function SubjectForm() As frmSubject
        Return Global.Subjects.My.MyProject.Forms.frmSubject
    End Function

    ''' <summary>
    ''' A database made by the program's own CreateISFTables and FillDatabasesWithDefaultValues, with
    ''' a few devices and subjects.
    ''' </summary>
    Public Function NewDatabase() As String
        Dim db As String = Path.Combine(TempDir, "subjects.db3")
        Using f As New frmMain
            f.DbFile = db
            For Each table In {"version", "preferences", "hearingaids", "processors", "implants", "subjects"}
                Assert.Equal("", Invoke(f, "CreateISFTables", table))
            Next
            Invoke(f, "FillDatabasesWithDefaultValues")
        End Using
        Sql(db, "INSERT INTO hearingaids (manufacturer, model, description, sortid) VALUES ('Phonak', 'Naida', '', 2);" &
            "INSERT INTO implants (manufacturer, model, description, sortid) VALUES ('Cochlear', 'CI512', '', 2), ('MED-EL', 'Synchrony', '', 3);" &
            "INSERT INTO processors (manufacturer, model, description, sortid) VALUES ('Cochlear', 'N7', '', 2), ('MED-EL', 'Sonnet', '', 3);" &
            "INSERT INTO subjects (type, typeid, lastname, firstname, birthday, city, emailadress, hal, har, currentimplantl, currentimplantr, valid, status, gender, phoneticsid, phoneticsflags, education2, matlabparameters) VALUES " &
            "('NH', 1, 'Smith', 'John', '1980-05-01', 'Vienna', 'john@example.org', 1, 1, 1, 1, 1, 'active', 1, '', 0, 0, 'age;44'), " &
            "('CI', 1, 'Doe', 'Jane', '1975-02-03', 'Graz', 'jane@example.org', 1, 1, 3, 3, 1, 'active,nonewsletter', 2, 'p438', 0, 0, ''), " &
            "('CI', 2, 'Poe', 'Anna', '1990-07-08', 'Graz', '', 1, 1, 3, 1, 1, 'active', 2, '', 0, 0, ''), " &
            "('HI', 1, 'Roe', 'Rick', '1900-01-01', 'Linz', '', 2, 2, 1, 1, 1, 'inactive', 1, '', 0, 0, '')")
        Return db
    End Function

    Public Function Sql(db As String, command As String) As Object
        Using con As New SQLiteConnection("Data Source=" & db & ";")
            con.Open()
            Using cmd As SQLiteCommand = con.CreateCommand()
                cmd.CommandText = command
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Writes the options file and starts the main window as the program does.</summary>
    Public Function Start(db As String, ParamArray options() As String) As frmMain
        Directory.CreateDirectory(Path.Combine(TempDir, "Subjects"))
        File.WriteAllText(OptionsFile(), String.Join(vbCrLf, {"Database=" & db}.Concat(options)) & vbCrLf)
        Dim f As frmMain = Main()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Makes the row of the subject with this last name the current one.</summary>
    Public Sub SelectSubject(f As frmMain, lastName As String)
        f.dgvAllSubjects.CurrentCell = f.dgvAllSubjects.Item(1, Array.IndexOf(Column(f, "Last Name"), lastName))
    End Sub

    ''' <summary>
    ''' Puts a script named explorer first on PATH that runs stubs/explorer and keeps what it prints;
    ''' returns the file that it is kept in.
    ''' </summary>
    Public Function Explorer() As String
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Dim log As String = Path.Combine(TempDir, "explorer.log")
        Dim bin As String = Directory.CreateDirectory(Path.Combine(TempDir, "bin")).FullName
        File.WriteAllText(Path.Combine(bin, "explorer"), "#!/bin/sh" & vbLf & """" & stubs & "/explorer"" ""$@"" >> """ & log & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "explorer")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return log
    End Function

    ''' <summary>The lines that stubs/explorer printed, once it has printed the expected count.</summary>
    Public Function Opened(log As String, count As Integer) As String()
        For i = 1 To 50
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count Then Exit For
            Thread.Sleep(100)
        Next
        Return File.ReadAllLines(log)
    End Function

    ''' <summary>How many files this process holds open on the path, as /proc lists them.</summary>
    Public Function OpenHandles(file As String) As Integer
        Dim find As New ProcessStartInfo("find", "/proc/" & Process.GetCurrentProcess().Id & "/fd -lname " & file) With {.RedirectStandardOutput = True, .UseShellExecute = False}
        Return Process.Start(find).StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    Public Function OptionsFile() As String
        Return Path.Combine(TempDir, "Subjects", "subjects.ini")
    End Function

    ''' <summary>The column of the subjects list, one entry per row in the order shown.</summary>
    Public Function Column(f As frmMain, name As String) As String()
        Return f.dgvAllSubjects.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

End Module

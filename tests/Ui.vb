Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs the program's forms in tests: each test on a new STA thread, which gets its own default
''' form instances, with ApplicationData pointed at a new temporary folder.
''' </summary>
Friend Module Ui

    ''' <summary>The program's folder, ApplicationData\BelteZo\IPSmith, of the running test.</summary>
    Friend AppDir As String

    Friend Sub RunOnNewThread(ByVal body As Action)
        Dim home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        AppDir = Path.Combine(home, "BelteZo", "IPSmith")
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' The main form as the program makes it, with its start-up begun behind the expiry check:
    ''' xStart, which Form1_Load calls once the check lets it through. Form1 is not shown, since
    ''' showing it runs Form1_Load and with it the check; the windows of its controls are made
    ''' as showing it would make them.
    ''' </summary>
    Friend Function StartBehindCheck() As Global.IPSmith.Form1
        Dim main As Global.IPSmith.Form1 = Global.IPSmith.My.MyProject.Forms.Form1
        MakeWindows(main)
        main.xStart()
        Return main
    End Function

    Private Sub MakeWindows(ByVal control As Control)
        Dim handle As IntPtr = control.Handle
        For Each child As Control In control.Controls
            MakeWindows(child)
        Next
    End Sub

    Friend Function Form3() As Global.IPSmith.Form3
        Return Global.IPSmith.My.MyProject.Forms.Form3
    End Function

    Friend Function Form4() As Global.IPSmith.Form4
        Return Global.IPSmith.My.MyProject.Forms.Form4
    End Function

    ''' <summary>Types address, such as "1.0.0.7", into the four octet boxes of the add dialog.</summary>
    Friend Sub TypeAddress(ByVal dialog As Global.IPSmith.Form3, ByVal address As String)
        Dim octets() As String = address.Split("."c)
        dialog.IPBox1.Text = octets(0) : dialog.IPBox2.Text = octets(1) : dialog.IPBox3.Text = octets(2) : dialog.IPBox4.Text = octets(3)
    End Sub

    ''' <summary>Opens the add dialog from the main window's menu.</summary>
    Friend Function OpenAddDialog(ByVal main As Global.IPSmith.Form1) As Global.IPSmith.Form3
        main.IPRecordAddToolStripMenuItem.PerformClick()
        Return Form3()
    End Function

    ''' <summary>Types address into the add dialog and clicks Lookup once the dialog has enabled it.</summary>
    Friend Sub LookUp(ByVal dialog As Global.IPSmith.Form3, ByVal address As String)
        TypeAddress(dialog, address)
        Pump()
        dialog.QueryButton1.PerformClick()
    End Sub

    ''' <summary>Selects the first row of the main window's list and opens the edit dialog on it.</summary>
    Friend Function EditFirstRow(ByVal main As Global.IPSmith.Form1) As Global.IPSmith.Form4
        main.ListViewX.Items(0).Selected = True
        main.IPRecordEditToolStripMenuItem.PerformClick()
        Return Form4()
    End Function

    ''' <summary>Lets the forms' timers and events run for a while.</summary>
    Friend Sub Pump(Optional ByVal milliseconds As Integer = 400)
        Dim stopAt As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < stopAt
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Hands the next modal window this thread shows, a message box or a dialog, to answer, which
    ''' must close it.
    ''' </summary>
    Friend Sub AnswerNextDialog(ByVal answer As Action(Of Form))
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing Then
                                       timer.Stop()
                                       answer(dialog)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Friend Function Answer(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(dialog) dialog.DialogResult = result
    End Function

    ''' <summary>Types fileName into the file dialog that Mono shows and clicks Open.</summary>
    Friend Function ChooseFile(ByVal fileName As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.Text = "").Text = fileName
                   dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Whether control is set to show: Control.Visible is False for every control while Form1 is
    ''' not shown, so this reads the control's own setting, which Mono keeps in VisibleInternal.
    ''' </summary>
    Friend Function SetToShow(ByVal control As Control) As Boolean
        Return CBool(GetType(Control).GetProperty("VisibleInternal", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(control))
    End Function

    ''' <summary>Raises KeyDown on control, as pressing key in it does.</summary>
    Friend Sub PressKey(ByVal control As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Writes ipData1.xml with one record an element a field, in the program's order:
    ''' ipaddress, ipnum, cc2, cc3, cname, notes, s1 to s6, x1, x2, x3.
    ''' </summary>
    Friend Sub WriteRecords(ParamArray ByVal records()() As String)
        Dim names() As String = {"ipaddress", "ipnum", "cc2", "cc3", "cname", "notes", "s1", "s2", "s3", "s4", "s5", "s6", "x1", "x2", "x3"}
        Dim data As New XElement("ipData1", records.Select(Function(fields) New XElement("ip", names.Select(Function(name, i) New XElement(name, fields(i))))))
        Directory.CreateDirectory(AppDir)
        data.Save(Path.Combine(AppDir, "ipData1.xml"))
    End Sub

    Friend Function Record(ByVal ipaddress As String, ByVal cc2 As String, ByVal x1 As String) As String()
        Return {ipaddress, "16777223", cc2, "AUS", "AUSTRALIA", "{\rtf1 blocked\par}", "0", "0", "0", "0", "0", "0", x1, "20121101", "2012,1,10"}
    End Function

    ''' <summary>Makes IPData3.accdb in the program's folder from the schema and samples that ship.</summary>
    Friend Sub MakeDataFile()
        Directory.CreateDirectory(AppDir)
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(AppDir, "IPData3.accdb"))
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ipdata.sql")), connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Module

Imports System.Xml

''' <summary>One test a job of ../shared/JOBS.md, through the program's own forms.</summary>
Public Class JobTests

    <Fact>
    Public Sub Job01_StartedTodayTheProgramEndsAtOnce()
        ' A fresh random folder under the temp path serves as XDG_CONFIG_HOME, which Mono uses as
        ' the ApplicationData folder, so any folder that xStart creates would appear beneath it.
        Dim home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' The program runs as a separate mono process because Form1_Load calls End, which would
        ' also end a test host that loaded the form in-process.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IPSmith.exe") & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("XDG_CONFIG_HOME") = home
        Using program As Process = Process.Start(start)
            ' WaitForExit returns False if the process is still running after 60000 ms (one
            ' minute), so a program that got past the time check and stayed open fails here rather
            ' than hanging the run.
            Assert.True(program.WaitForExit(60000))
            ' End in Form1_Load stops the process with exit code 0, the same code as a normal
            ' exit, so this assert alone cannot tell the time check from a clean close.
            Assert.Equal(0, program.ExitCode)
        End Using
        ' It ended in the check, before the start-up made any folder.
        Assert.False(Directory.Exists(home))
    End Sub

    <Fact>
    Public Sub Job02_StartUpPlacesTheWindowAndLoadsTheRecords()
        RunOnNewThread(
            Sub()
                ' The third argument of Record is the rating that becomes x1, which xLoad turns
                ' into the row icon asserted below as 3 and 1.
                WriteRecords(Record("1.0.0.7", "au", "3"), Record("3.3.3.3", "us", "1"))
                ' The settings file is written before start-up so that the position 150, 120 it
                ' holds is applied to the window.
                File.WriteAllText(Path.Combine(AppDir, "ipSettings1.xml"), "<Data><WinLeft>150</WinLeft><WinTop>120</WinTop><WinWidth>600</WinWidth><WinHeight>500</WinHeight><set001>0</set001><set002 /><set005>0</set005></Data>")
                Dim main = StartBehindCheck()
                Assert.Equal(Path.Combine(AppDir, "ipSettings1.xml"), main.settingsxml0)
                Assert.Equal({150, 120}, {main.Left, main.Top})
                Assert.Equal("IPSmith", main.Text)
                ' No IPData3.accdb file is created in this test, so xStart takes the branch that
                ' shows Label0a.
                Assert.True(SetToShow(main.Label0a))
                ' Column 0 of ListViewX holds only the rating icon, so the IP address is
                ' SubItems(1), and the rows keep the order of the file.
                Assert.Equal({"1.0.0.7", "3.3.3.3"}, main.ListViewX.Items.Cast(Of ListViewItem)().Select(Function(row) row.SubItems(1).Text))
                Assert.Equal({3, 1}, main.ListViewX.Items.Cast(Of ListViewItem)().Select(Function(row) row.ImageIndex))
            End Sub)
    End Sub

    <Fact>
    Public Sub Job03_MovingTheWindowWritesItsPosition()
        RunOnNewThread(
            Sub()
                Dim main = StartBehindCheck()
                ' Setting Left and then Top raises Move twice, and Form1_Move reloads and saves
                ' the settings file each time, so after the second call both new values are
                ' stored.
                main.Left = 240
                main.Top = 230
                Dim settings As XElement = XElement.Load(main.settingsxml0)
                Assert.Equal({"240", "230"}, {settings.Element("WinLeft").Value, settings.Element("WinTop").Value})
            End Sub)
    End Sub

    <Fact>
    Public Sub Job04_SelectingARowShowsItsDetails()
        RunOnNewThread(
            Sub()
                WriteRecords(Record("1.0.0.7", "au", "3"))
                Dim main = StartBehindCheck()
                ' Selecting the row raises ListViewX_SelectedIndexChanged, which copies the row's
                ' hidden columns into the output boxes.
                main.ListViewX.Items(0).Selected = True
                Pump()
                Assert.Equal({"1.0.0.7", "16777223", "au", "AUS", "AUSTRALIA"}, {main.OutBox1.Text, main.OutBox2.Text, main.OutBox3.Text, main.OutBox4.Text, main.OutBox5.Text})
                ' OutBoxR6 receives the notes through Rtf, and its Text property gives back only
                ' the plain words.
                Assert.Equal("blocked", main.OutBoxR6.Text.Trim())
                Assert.NotNull(main.PictureBoxR1.Image)
                ' The flag image is present because cc2 "au" is not empty, so the handler calls
                ' xFlags.
                Assert.NotNull(main.PictureBoxF1.Image)
                Assert.True(main.IPRecordDelToolStripMenuItem.Enabled And main.IPRecordEditToolStripMenuItem.Enabled And main.DelButton1.Enabled)

                main.ListViewX.Items(0).Selected = False
                Pump()
                ' Deselecting leaves SelectedItems empty, so the else branch clears every box and
                ' both pictures.
                Assert.Equal("", main.OutBox1.Text & main.OutBoxR6.Text)
                Assert.Null(main.PictureBoxF1.Image)
                ' The delete and edit commands are expected to follow the selection state, enabled
                ' in the first half of the test and disabled here.
                Assert.False(main.IPRecordDelToolStripMenuItem.Enabled Or main.IPRecordEditToolStripMenuItem.Enabled Or main.DelButton1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job05_AddDialogAddsARecord()
        RunOnNewThread(
            Sub()
                Dim main = StartBehindCheck()
                Dim dialog = OpenAddDialog(main)
                Assert.True(dialog.Visible)
                Assert.False(main.Enabled)
                TypeAddress(dialog, "10.1.2.3")
                dialog.NoteBoxR1.Text = "scanner"
                dialog.TrackBar1.Value = 4
                Pump()
                ' OK is expected to be enabled only after a valid address has been typed into the
                ' dialog.
                Assert.True(dialog.OKButton1.Enabled)
                dialog.OKButton1.PerformClick()

                Assert.True(main.Enabled)
                Assert.Equal("0", main.Form3Box1.Text)
                Assert.NotEqual("", main.Form3LBox1.Text)
                Dim saved As XElement = XElement.Load(Path.Combine(AppDir, "ipData1.xml")).Element("ip")
                ' 167838211 = 10 × 16777216 + 1 × 65536 + 2 × 256 + 3. Because no country was
                ' looked up, cc2 is saved as "0", which xLoad shows as an empty cell.
                Assert.Equal({"10.1.2.3", "167838211", "0", "4"}, {saved.Element("ipaddress").Value, saved.Element("ipnum").Value, saved.Element("cc2").Value, saved.Element("x1").Value})
                Assert.Contains("scanner", saved.Element("notes").Value)
                ' x3 is written as year, month and day joined by commas, with no zero padding,
                ' which is why the expected text is built from the three integers.
                Assert.Equal(Date.Now.Year & "," & Date.Now.Month & "," & Date.Now.Day, saved.Element("x3").Value)
                Assert.Equal("10.1.2.3", main.ListViewX.Items(0).SubItems(1).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job06_LookupFindsTheCountryOfAnAddress()
        RunOnNewThread(
            Sub()
                MakeDataFile()
                Dim main = StartBehindCheck()
                Dim dialog = OpenAddDialog(main)
                LookUp(dialog, "1.0.0.7")
                ' The lookup gives the two-letter code in upper case, and the country name appears
                ' both in RBox4 and in Label4.
                Assert.Equal({"1.0.0.7", "16777223", "AU", "AUS", "AUSTRALIA", "AUSTRALIA"}, {dialog.RBox0.Text, dialog.RBox1.Text, dialog.RBox2.Text, dialog.RBox3.Text, dialog.RBox4.Text, dialog.Label4.Text})
                Assert.NotNull(dialog.PictureBoxF1.Image)
                dialog.CloseButton1.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub Job07_EditDialogWritesTheRowBack()
        RunOnNewThread(
            Sub()
                WriteRecords(Record("1.0.0.7", "AU", "3"))
                Dim main = StartBehindCheck()
                Dim dialog = EditFirstRow(main)
                ' IndexBox1 shows "0", the position of the edited row, because it is the first and
                ' only row in the list.
                Assert.Equal({"AU", "AUS", "AUSTRALIA", "0"}, {dialog.CC2Box1.Text, dialog.CC3Box1.Text, dialog.cNameBox1.Text, dialog.IndexBox1.Text})
                Assert.Equal(3, dialog.TrackBar1.Value)
                Assert.Contains("blocked", dialog.NoteBoxR1.Text)

                dialog.CC2Box1.Text = "de"
                PressKey(dialog.CC2Box1, Keys.Enter)
                ' Pressing Enter in CC2Box1 fills in the three-letter code and the country name
                ' from the code that was typed.
                Assert.Equal({"GERMANY", "DEU", "GERMANY"}, {dialog.Label4.Text, dialog.CC3Box1.Text, dialog.cNameBox1.Text})
                Assert.NotNull(dialog.PictureBoxF1.Image)
                dialog.TrackBar1.Value = 5
                dialog.OKButton1.PerformClick()

                Assert.True(main.Enabled)
                Dim saved As XElement = XElement.Load(Path.Combine(AppDir, "ipData1.xml")).Element("ip")
                ' cc2 is saved exactly as it was typed, in lower case, while cc3 and cname take
                ' the upper-case values from the lookup.
                Assert.Equal({"1.0.0.7", "de", "DEU", "GERMANY", "5"}, {saved.Element("ipaddress").Value, saved.Element("cc2").Value, saved.Element("cc3").Value, saved.Element("cname").Value, saved.Element("x1").Value})
                Assert.StartsWith(CStr(Date.Now.Year), saved.Element("x2").Value)
                ' After the save the list is rebuilt from the file, so the new rating 5 becomes
                ' image index 5.
                Assert.Equal(5, main.ListViewX.Items(0).ImageIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job08_DeleteAsksThenRemovesTheRecord()
        RunOnNewThread(
            Sub()
                WriteRecords(Record("1.0.0.7", "AU", "3"), Record("3.3.3.3", "US", "1"))
                Dim main = StartBehindCheck()
                main.ListViewX.Items(0).Selected = True
                Pump()
                ' The answer is registered before the click because the delete command asks for
                ' confirmation inside the click itself.
                AnswerNextDialog(Answer(DialogResult.Yes))
                main.IPRecordDelToolStripMenuItem.PerformClick()
                Assert.Equal({"3.3.3.3"}, main.ListViewX.Items.Cast(Of ListViewItem)().Select(Function(row) row.SubItems(1).Text))
                Assert.Equal({"3.3.3.3"}, XElement.Load(Path.Combine(AppDir, "ipData1.xml")).Elements("ip").Select(Function(ip) ip.Element("ipaddress").Value))
                ' Once the row is gone nothing is selected, so the selection handler has cleared
                ' the output boxes.
                Assert.Equal("", main.OutBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job09_PreferencesAreSavedAndUsedAtOnce()
        RunOnNewThread(
            Sub()
                Dim main = StartBehindCheck()
                main.PreferencesToolStripMenuItem.PerformClick()
                Dim preferences = Global.IPSmith.My.MyProject.Forms.Preferences1
                Assert.True(preferences.Visible)
                Assert.False(main.Enabled)
                preferences.CheckBox1.Checked = True
                preferences.CheckBox2.Checked = True
                preferences.FolderBox1.Text = Path.GetTempPath()
                preferences.OKButton1.PerformClick()

                Assert.True(main.Enabled)
                ' OKButton1_Click calls ReadSettings after saving, so the shared values already
                ' hold the new settings.
                Assert.Equal({"1", Path.GetTempPath(), "1"}, {Global.IPSmith.B02_Read.set001, Global.IPSmith.B02_Read.set002, Global.IPSmith.B02_Read.set005})
                Dim settings As XElement = XElement.Load(main.settingsxml0)
                Assert.Equal({"1", Path.GetTempPath(), "1"}, {settings.Element("set001").Value, settings.Element("set002").Value, settings.Element("set005").Value})
                ' Preferences1_FormClosed writes the dialog's Left and Top into these boxes as
                ' text.
                Assert.NotEqual("", main.FormPLBox1.Text & main.FormPTBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job10_AboutShowsTheProgramsDetails()
        RunOnNewThread(
            Sub()
                Dim main = StartBehindCheck()
                Dim shown As String = Nothing
                AnswerNextDialog(Sub(about)
                                     ' The handler records the Text of every control on the about
                                     ' box, joined with "|", and then closes the box. This lets
                                     ' the click below return.
                                     shown = String.Join("|", about.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                                     CType(about, Global.IPSmith.Startup1).OKButton1.PerformClick()
                                 End Sub)
                main.AboutMyAppToolStripMenuItem.PerformClick()
                Assert.Contains(main.AppTitle, shown)
                Assert.Contains(main.AppVersion, shown)
                Assert.Contains(main.AppCopyright, shown)
                Assert.Contains(main.AppDescription, shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job11_LocatedDataFileIsCopiedAndTheLabelTurnsGreen()
        RunOnNewThread(
            Sub()
                Dim located As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "IPData3.accdb")
                Directory.CreateDirectory(Path.GetDirectoryName(located))
                ' The file consists of 7000000 zero bytes, so the assert below can confirm that
                ' the whole file was copied by comparing its length.
                File.WriteAllBytes(located, New Byte(7000000 - 1) {})
                Dim main = StartBehindCheck()
                AnswerNextDialog(ChooseFile(located))
                main.dOpen()
                Assert.Equal(7000000, New FileInfo(Path.Combine(AppDir, "IPData3.accdb")).Length)
                Pump()
                ' Label0a turning green, RGB 0, 204, 0, and the stopped timer both show that the
                ' app has noticed the copied file.
                Assert.Equal(Color.FromArgb(0, 204, 0), main.Label0a.ForeColor)
                Assert.False(main.dLoadTimer1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job12_EditCommandsActOnTheFocusedNotesBox()
        RunOnNewThread(
            Sub()
                Dim main = StartBehindCheck()
                Dim dialog = OpenAddDialog(main)
                Assert.Same(dialog.ContextMenuStrip1, dialog.NoteBoxR1.ContextMenuStrip)
                dialog.ActiveControl = dialog.NoteBoxR1
                dialog.NoteBoxR1.Text = "spam"
                Pump()
                ' With NoteBoxR1 focused and holding text, the cut, select-all and paste commands
                ' are expected to be enabled.
                Assert.True(dialog.CutToolStripMenuItem1.Enabled And dialog.SelectAllToolStripMenuItem1.Enabled And dialog.PasteToolStripMenuItem.Enabled)

                dialog.SelectAllToolStripMenuItem1.PerformClick()
                dialog.CutToolStripMenuItem1.PerformClick()
                Assert.Equal("", dialog.NoteBoxR1.Text)
                dialog.PasteToolStripMenuItem.PerformClick()
                dialog.PasteToolStripMenuItem1.PerformClick()
                ' Pasting once from each of the two paste items puts the cut text back twice.
                Assert.Equal("spamspam", dialog.NoteBoxR1.Text.TrimEnd())

                dialog.ActiveControl = dialog.CloseButton1
                Pump()
                ' Once focus moves to a button, the edit commands in both menus are expected to be
                ' disabled.
                Assert.False(dialog.CutToolStripMenuItem.Enabled Or dialog.CutToolStripMenuItem1.Enabled Or dialog.UndoToolStripMenuItem.Enabled)
                dialog.CloseButton1.PerformClick()
            End Sub)
    End Sub

End Class

' Runs the main window's lifecycle. On load, an expiry check ends the process unless the seconds
' since 1980-01-01 fall inside a fixed range. xStart then makes the AppData folders, creates and
' reads the settings, places the window, test-opens the Access database and loads the XML data if
' it exists. Moving or resizing writes the window's position and size back into the settings XML
' at settingsxml0. Closing and Quit fade the window before End, and set001 = "1" lets the web menu
' items open pages without asking.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Windows.Forms

Imports System.Threading
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Protection for termination days... (Try to get the DATE)
        Dim date1 As New DateTime(1980, 1, 1, 0, 0, 0)
        ' The process runs on only if the seconds elapsed since 1980-01-01 are at least 1010674784
        ' and below 1020351584.
        Dim date2 As DateTime
        Dim diff1 As TimeSpan
        Dim cDays As ULong
        date2 = Date.Now
        diff1 = date2.Subtract(date1)
        ' The elapsed time is turned into whole seconds. For example, a clock at 1980-01-02 00:00
        ' gives 86400, which is below the lower bound, so End stops the program before xStart
        ' runs.
        cDays = CType(diff1.TotalSeconds, ULong)
        If CType(cDays, Decimal) >= 1020351584D Then
            End
        End If
        If CType(cDays, Decimal) < 1010674784D Then
            End
        End If
        ' Start-up work runs only after both bounds have passed.
        xStart()
    End Sub

    ''' <summary>
    ''' The start-up work that Form1_Load runs once the expiry check above has let it through.
    ''' </summary>
    Public Sub xStart()
        '
        'Create \CompanyFolder
        Dim folderPath3 = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder)
        ' The company folder is made before its AppFolder subfolder, which holds the database and
        ' both XML files.
        Dim folderExists = Directory.Exists(folderPath3) 'Check if Application dir exists
        If folderExists = False Then 'If not, create it
            My.Computer.FileSystem.CreateDirectory(folderPath3)
        End If
        '
        'Create \CompanyFolder\AppFolder
        Dim folderPath = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder)
        Dim folderExists2 = Directory.Exists(folderPath) 'Check if Application dir exists
        If folderExists2 = False Then 'If not, create it
            My.Computer.FileSystem.CreateDirectory(folderPath)
        End If
        '
        B01_Settings.CreateSettings()
        ' Settings are created before they are read. set0a and set0b, filled after ReadSettings,
        ' give the saved left and top for the window.
        Me.Text = AppTitle
        B02_Read.ReadSettings()
        Me.Left = set0a
        Me.Top = set0b
        '----- DATABASE START ----------------------------------------------------
        '
        Dim file3 = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\IPData3.accdb")
        ' Label0a is shown only when the database file is missing and hidden when it exists.
        Dim fileExists = File.Exists(file3) 'Check if the file exists
        If fileExists = True Then 'If file3 exists then
            Label0a.Visible = False
            Try 'Try to load the Access database
                Dim cn1 As OleDbConnection
                Dim sConnectStr1 As String
                sConnectStr1 = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & file3 & ";Jet OLEDB:Database Password=" & "YOUR_DB_PASSWORD" & ";"
                cn1 = New OleDbConnection(sConnectStr1)
                ' The connection is opened and closed at once, only to check that the ACE OLE DB
                ' provider can reach the file. The connection is not kept.
                cn1.Open()
                cn1.Close()
            Catch ex As Exception
                Label0b.Visible = True
                Label0b.Text = AppTitle & " cannot connect the Access database."
                If MessageBox.Show(AppTitle & " requires that the computer has the right version of system components to access 'Access' data.  Would you like to go to Microsoft's web site to download AccessDatabaseEngine?  Please choose AccessDatabaseEngine_x64 as " & AppTitle & " currently runs under the x64 system only.", "Important warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                    ' Answering No leaves xStart here, so the XML data is not loaded, Redo is not
                    ' disabled and ControlsOver is not called.
                    Exit Sub
                End If
                ' When set001 is "1" the download page opens straight away, without the second
                ' prompt.
                If set001 = "1" Then
                    System.Diagnostics.Process.Start("http://www.microsoft.com/download/en/details.aspx?id=13255")
                Else
                    If MessageBox.Show("Access 'Microsoft Access Database Engine 2010 Redistributable'? (http://www.microsoft.com/download/en/details.aspx?id=13255)", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        System.Diagnostics.Process.Start("http://www.microsoft.com/download/en/details.aspx?id=13255")
                    End If
                End If
            End Try
        Else 'If file3 does not exist then
            Label0a.Visible = True
        End If

        ' dataxml is set even when the file is absent, but xLoad runs only when the file is there.
        dataxml = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\ipData1.xml")
        If File.Exists(dataxml) Then 'Check if the file exists
            xLoad()
        End If

        RedoToolStripMenuItem.Enabled = False
        ' ControlsOver runs last, after any saved data has been loaded.
        ControlsOver()
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TimerO.Enabled = False
        ' Opacity steps from 1.0 down to 0.2 in 17 steps of 0.05, with about 5 ms between steps,
        ' before End stops the process.
        For i As Integer = 100 To 20 Step -5
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next
        End
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

        Dim xmlDoc As New XmlDocument
        Try
            ' The whole settings file is loaded and saved on each ResizeEnd. If either node is
            ' missing, InnerText raises an exception that the general Catch swallows, so nothing
            ' is saved.
            xmlDoc.Load(settingsxml0)
            Dim WinWidth As XmlNode = xmlDoc.SelectSingleNode("Data/WinWidth")
            Dim WinHeight As XmlNode = xmlDoc.SelectSingleNode("Data/WinHeight")
            WinWidth.InnerText = CType(Me.Width, String)
            WinHeight.InnerText = CType(Me.Height, String)
            xmlDoc.Save(settingsxml0)
        Catch ex As FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception

        Finally

        End Try

    End Sub

    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        Dim xmlDoc As New XmlDocument
        Try
            ' Move fires for every position change, so dragging the window rewrites the settings
            ' file many times. WinLeft and WinTop are later read back as the start position.
            xmlDoc.Load(settingsxml0)
            Dim WinLeft As XmlNode = xmlDoc.SelectSingleNode("Data/WinLeft")
            Dim WinTop As XmlNode = xmlDoc.SelectSingleNode("Data/WinTop")
            WinLeft.InnerText = CType(Me.Left, String)
            WinTop.InnerText = CType(Me.Top, String)
            xmlDoc.Save(settingsxml0)
        Catch ex As FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception

        Finally

        End Try


    End Sub

    Private Sub TimerO_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerO.Tick

        ' Each tick adds 0.25, so starting from 0 the window is fully opaque after four ticks, and
        ' then the timer stops itself.
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1.0 Then
            TimerO.Enabled = False
        End If

    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click

        ' The fade-in timer is stopped so it cannot raise opacity during this fade.
        TimerO.Enabled = False
        ' This runs 101 steps from 1.0 to 0. Sleep(0) only yields the thread, so the fade lasts
        ' about as long as the refreshes take.
        For i As Integer = 100 To 0 Step -1
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(0)
        Next
        End

    End Sub

    Private Sub MyAppsWebsiteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click

        ' Like the download link, set001 = "1" skips the confirmation prompt.
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.appmaker.example/eng/ipsmith.php")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.appmaker.example/eng/ipsmith.php")
            End If
        End If

    End Sub

    Private Sub UsersGuideToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles UsersGuideToolStripMenuItem.Click

        ' Same prompt rule as the website item, but it opens the user's guide page.
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.appmaker.example/eng/ipsmith/usersguide.php")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.appmaker.example/eng/ipsmith/usersguide.php")
            End If
        End If

    End Sub

End Class

' Lets the user fetch and install an Access data file. A menu item opens a download link in the
' default browser. Clicking Label0a opens a file picker, and a chosen file named IPData3.accdb is
' copied into the per-user application data folder. The timer then checks the copied file's size
' and, once it is large enough, updates Label0a and stops itself. dOpen and the tick handler build
' the same destination path separately, so both must change together.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Label0a_MouseEnter(sender As Object, e As EventArgs) Handles Label0a.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub Label0a_MouseLeave(sender As Object, e As EventArgs) Handles Label0a.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DownloadDataFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadDataFileToolStripMenuItem.Click
        ' When B02_Read.set001 equals "1" the browser opens straight away; any other value first
        ' asks Yes/No, and only Yes opens it.
        If B02_Read.set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.downloads.example/ipsmith/ipdata3.zip")
        Else
            If MessageBox.Show("Download the data file at developer's web site? (http://www.downloads.example/ipsmith/)", "Accessing the web", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.downloads.example/ipsmith/ipdata3.zip")
            End If
        End If
    End Sub
    Private Sub Label0a_MouseClick(sender As Object, e As MouseEventArgs) Handles Label0a.MouseClick
        dOpen()
    End Sub
    Public Sub dOpen()
        Dim opf As New System.Windows.Forms.OpenFileDialog()
        ' The filter only narrows the listing; the exact file-name check after the dialog decides
        ' whether anything is copied.
        opf.Filter = "Data File (accdb)|*accdb"
        opf.Title = "Locating the data file (IPData3.accdb)..."
        Dim fstr As String = B02_Read.set002
        ' A stored folder that does not exist falls back to the Desktop, so the dialog never
        ' starts in a missing directory.
        If Not System.IO.Directory.Exists(fstr) Then
            opf.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        Else
            opf.InitialDirectory = fstr
        End If

        Dim dStrTo, myFName As String
        If opf.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Try

                ' myFName0 is a class-level field, so the chosen path outlives this call.
                myFName0 = opf.FileName
                dStrTo = System.IO.Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\IPData3.accdb")
                myFName = System.IO.Path.GetFileName(myFName0)
                ' The comparison is case-sensitive, so "ipdata3.accdb" is rejected with the
                ' message below.
                If myFName = "IPData3.accdb" Then
                    ' AllDialogs shows the shell's progress and overwrite prompts, so an existing
                    ' copy is replaced only if the user agrees.
                    My.Computer.FileSystem.CopyFile(myFName0, dStrTo, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.ThrowException)
                    ' Polling starts only after CopyFile returns. A cancelled copy throws, so the
                    ' timer is enabled only once the file has been copied.
                    dLoadTimer1.Enabled = True
                Else
                    MsgBox("Please select a file whose name is IPData3.accdb")
                End If

            Catch exNotFound As System.IO.FileNotFoundException
                MsgBox(AppTitle & " cannot locate the selected file.")
            Catch exNoopen As System.IO.FileLoadException
                MsgBox(AppTitle & " cannot load the selected file.")
            Catch exCancel As OperationCanceledException
            Catch ex As Exception
                MsgBox(AppTitle & " cannot copy the selected file." & vbCrLf & ex.Message)
            End Try
        End If
    End Sub

    Private Sub dLoadTimer1_Tick(sender As Object, e As EventArgs) Handles dLoadTimer1.Tick
        Dim dStrTo As String
        dStrTo = System.IO.Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\IPData3.accdb")
        Dim FI As FileInfo = New FileInfo(dStrTo)
        Dim lenFile As Long
        ' FileInfo.Length needs the file to exist, which holds because the timer starts only after
        ' a successful copy.
        lenFile = FI.Length
        ' A 6,999,999-byte file leaves the timer polling; 7,000,000 bytes or more ends it.
        If lenFile >= 7000000 Then
            Label0a.ForeColor = Color.FromArgb(0, 204, 0)
            Label0a.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            Label0a.Text = "The date file has been successfully copied.  Please restart the application."
            ' Disabling here stops the label from being rewritten on every later tick.
            dLoadTimer1.Enabled = False
        End If
    End Sub
End Class

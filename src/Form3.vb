' Drives a dialog that adds one IP address entry to the list shown by Form1. A timer re-checks the
' four octet boxes many times a second, shows a green or red marker, and enables Query and OK only
' for a complete address that is not already in Form1's list. Query turns the address into its
' 32-bit decimal value and looks up the matching range in a local Access database, filling the
' result boxes and a country flag. OK packs the address, lookup results, notes, star rating and
' timestamps into a new row of Form1.ListView1, asks Form1 to save and reload, and then closes.
' The two forms share state through Form1's text boxes: a flag set on load and cleared on close,
' plus the window bounds written on close.
Imports System.IO
Imports System.Net
Imports System.Xml
Imports System.Math
Imports System.Data.OleDb


Public Class Form3

    ''' <summary>
    ''' Class-level DataSet that xSearch fills into its "ipdata" table and reads the lookup result
    ''' from, so it outlives a single query.
    ''' </summary>
    Dim DS1 As New DataSet '.net database 
    ''' <summary>
    ''' Full path to the IPData3.accdb database, rebuilt on every xSearch call.
    ''' </summary>
    Dim myPath As String

    ''' <summary>
    ''' Sets up the dialog and raises the shared "Form3 is open" flag on Form1;
    ''' QuitToolStripMenuItem is disabled, so this dialog is left through its Close button, OK or
    ''' the window frame.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        QuitToolStripMenuItem.Enabled = False

        Text = "Adding IP address..."

        ' Form1 reads Form3Box1 as the open flag; FormClosed resets it to "0", so the two handlers
        ' must stay paired.
        Form1.Form3Box1.Text = "1"

    End Sub

    ''' <summary>
    ''' Runs on every close path (Close button, OK, frame). It re-enables Form1, clears the open
    ''' flag, hands the window bounds to Form1, and then fades the window out.
    ''' </summary>
    Private Sub Form3_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Form1.Enabled = True

        'swap menu ids between classes Form1 and Form3
        Form1.Form3Box1.Text = "0"

        ' Left, Top, Width and Height are Integers assigned to Text, so they are stored as their
        ' decimal strings for Form1 to read back.
        Form1.Form3LBox1.Text = Me.Left
        Form1.Form3TBox1.Text = Me.Top
        Form1.Form3WBox1.Text = Me.Width
        Form1.Form3HBox1.Text = Me.Height

        ' Stops the fade-in timer so it cannot push Opacity back up while the closing fade runs.
        TimerO.Enabled = False

        Dim i As Integer

        ' Ten steps from 100 down to 10 set Opacity to 1.0, 0.9 ... 0.1, with Refresh forcing each
        ' step to paint. At 5 ms per step the UI thread is blocked for about 50 ms before the
        ' window goes.
        For i = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
        Next i

    End Sub

    ''' <summary>
    ''' Fade-in step: each tick adds 0.25, so a window starting at 0 is fully opaque after four
    ''' ticks, and the timer turns itself off at 1.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick

        Me.Opacity += 0.25
        If Me.Opacity >= 1 Then TimerO.Enabled = False

    End Sub

    ''' <summary>
    ''' Main Edit menu actions go to whichever text control has focus; RichTextBox is tested first
    ''' and plain TextBox second, and any other focused control is ignored.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        ElseIf TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        ElseIf TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        ElseIf TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        ElseIf TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If

    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        ElseIf TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub

    ''' <summary>
    ''' Redo is offered only for a RichTextBox, because only that control exposes Redo here.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    'CONTEXT MENU

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        ' The context-menu copies of the edit actions (the "1" items) act only on a RichTextBox,
        ' such as the notes box.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' Polled edit-menu refresher: on each tick it looks at the focused control and enables or
    ''' disables both menu sets to match what that control can do.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick

        ' For a plain TextBox only the main menu is updated, and Redo is left as it was. The
        ' context-menu items keep whatever state the last tick gave them.
        If TypeOf Me.ActiveControl Is TextBox Then
            If DirectCast(Me.ActiveControl, TextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, TextBox).CanSelect = True Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If
            ' Cut, Copy and Paste are enabled without checking for a selection or clipboard
            ' content; the control's own method does nothing when there is nothing to act on.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If DirectCast(Me.ActiveControl, RichTextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo = True Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If
            ' The context-menu Redo follows the same CanRedo test as the main-menu Redo above.
            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo = True Then
                RedoToolStripMenuItem1.Enabled = True
            Else
                RedoToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanSelect = True Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If
            ' For a RichTextBox both menu sets get Cut, Copy and Paste, and the main Select All is
            ' forced on no matter what CanSelect returned.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True

            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
        Else
            ' Focus is on a control that is not a text box, so every edit item in both menus is
            ' turned off.
            UndoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False

            UndoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub

    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick
    End Sub

    ''' <summary>
    ''' Re-enables Form1 before closing; FormClosed sets it again, which does no harm.
    ''' </summary>
    Private Sub CloseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton1.Click
        Form1.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Live validator for the four octet boxes. It sets Valid1 to Valid4 to 1 only for a valid
    ''' octet, then derives the marker image and the state of the Query and OK buttons from them.
    ''' </summary>
    Private Sub IPValid1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPValid1.Tick
        'if no characters are entered and so the validity of the
        'local string is irrelevant (still true in other cases)
        Dim Valid0 As Integer

        ' Valid0 is 0 only when all four boxes are blank; it later chooses between no marker
        ' (nothing typed) and the red marker (partial or bad input).
        If IPBox1.Text = "" And IPBox2.Text = "" And IPBox3.Text = "" And IPBox4.Text = "" Then
            Valid0 = 0
        Else
            Valid0 = 1
        End If

        'test validity of the string
        '1 means integer and 0 means not
        Dim Valid1 As Integer

        If IPBox1.Text <> "" Then
            ' Stripping zeros lets "0", "00" and "000" pass through the empty-string branch. The
            ' InStr checks below reject sign and slash characters; InStr returns 0 when the
            ' character is absent. Val rejects an octet above 255. If the outer test fails, Valid1
            ' keeps its Integer default of 0.
            If IsInteger(Replace(IPBox1.Text, "0", "")) = True Or Replace(IPBox1.Text, "0", "") = "" Then
                If InStr(IPBox1.Text, "-") = "0" And InStr(IPBox1.Text, "/") = "0" And InStr(IPBox1.Text, "+") = "0" And Val(IPBox1.Text) <= 255 Then
                    Valid1 = 1
                Else
                    Valid1 = 0
                End If
            End If
        Else
            Valid1 = 0
        End If

        ' Octets two to four use the same rule as octet one; for example "256" fails the Val <=
        ' 255 test and "12+" fails the "+" test.
        Dim Valid2 As Integer
        

        If IPBox2.Text <> "" Then
            If IsInteger(Replace(IPBox2.Text, "0", "")) = True Or Replace(IPBox2.Text, "0", "") = "" Then
                If InStr(IPBox2.Text, "-") = "0" And InStr(IPBox2.Text, "/") = "0" And InStr(IPBox2.Text, "+") = "0" And Val(IPBox2.Text) <= 255 Then
                    Valid2 = 1
                Else
                    Valid2 = 0
                End If
            End If
        Else
            Valid2 = 0
        End If

        Dim Valid3 As Integer

        If IPBox3.Text <> "" Then
            If IsInteger(Replace(IPBox3.Text, "0", "")) = True Or Replace(IPBox3.Text, "0", "") = "" Then
                If InStr(IPBox3.Text, "-") = "0" And InStr(IPBox3.Text, "/") = "0" And InStr(IPBox3.Text, "+") = "0" And Val(IPBox3.Text) <= 255 Then
                    Valid3 = 1
                Else
                    Valid3 = 0
                End If
            End If
        Else
            Valid3 = 0
        End If

        Dim Valid4 As Integer

        If IPBox4.Text <> "" Then
            If IsInteger(Replace(IPBox4.Text, "0", "")) = True Or Replace(IPBox4.Text, "0", "") = "" Then
                If InStr(IPBox4.Text, "-") = "0" And InStr(IPBox4.Text, "/") = "0" And InStr(IPBox4.Text, "+") = "0" And Val(IPBox4.Text) <= 255 Then
                    Valid4 = 1
                Else
                    Valid4 = 0
                End If
            End If
        Else
            Valid4 = 0
        End If

        ' Only when all four octets pass is the address complete; any failing box sends the code
        ' to the Else branch.
        If Valid1 = 1 And Valid2 = 1 And Valid3 = 1 And Valid4 = 1 Then
            ' RBox2 holds the country code from the last lookup. It is "0" before a lookup, after
            ' Query resets it, or after a failed lookup, so Query is offered only until a result
            ' has been shown.
            If RBox2.Text = "0" Then
                QueryButton1.Enabled = True
            Else
                QueryButton1.Enabled = False
            End If
            Dim Item1 As Integer 'if item exists
            Item1 = 0

            ' Builds the address from the box text exactly as typed, so "010" and "10" produce
            ' different strings in the duplicate check.
            Dim IP As String = (IPBox1.Text + "." + IPBox2.Text + "." + IPBox3.Text + "." + IPBox4.Text)
            Dim Item As String

            ' Counts rows of Form1.ListView1 whose first column equals this address; the first
            ' column holds the address text written by OKButton1_Click.
            For i = 0 To Form1.ListView1.Items.Count - 1
                Item = (Form1.ListView1.Items.Item(i).SubItems.Item(0).Text)
                If Item = IP Then
                    Item1 = Item1 + 1
                End If
            Next
            ' OK is allowed only for an address not yet in the list; Label6 is shown instead when
            ' it is a duplicate.
            If Item1 = 0 Then
                OKButton1.Enabled = True
                Label6.Visible = False
            Else
                OKButton1.Enabled = False
                Label6.Visible = True
            End If

            PictureBox1.Image = My.Resources.green
        Else
            QueryButton1.Enabled = False
            OKButton1.Enabled = False
            ' Invalid input: both buttons are off, and the marker is blank when nothing was typed
            ' or red when something was typed.
            If Valid0 = 0 Then
                PictureBox1.Image = Nothing
            Else
                PictureBox1.Image = My.Resources.red
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fetches geolocation XML for an address from a public web service and returns the first table
    ''' that DataSet.ReadXml builds from it, or Nothing on any failure, including the 2-second
    ''' timeout.
    ''' </summary>
    Public Function GetLocation(ByVal strIPAddress As String) As DataTable
        Dim myWebRequest As WebRequest = WebRequest.Create("http://freegeoip.appspot.com/xml/" & strIPAddress)
        ' The proxy is built from the same URL, with the True argument bypassing it for local
        ' addresses, and is then set on the request.
        Dim Proxy1 As New WebProxy("http://freegeoip.appspot.com/xml/" & strIPAddress, True)

        myWebRequest.Proxy = Proxy1
        myWebRequest.Timeout = 2000

        Try
            Dim myWebResponse As WebResponse = myWebRequest.GetResponse
            Dim xmlText As XmlTextReader = New XmlTextReader(myWebResponse.GetResponseStream)
            ' With no XmlResolver the reader will not fetch external DTDs or entities named in the
            ' response.
            xmlText.XmlResolver = Nothing
            Dim GeoDS As New DataSet
            ' ReadXml infers the tables from the XML shape; Tables(0) is the table for the
            ' outermost repeated element.
            GeoDS.ReadXml(xmlText)
            Return GeoDS.Tables(0)
        Catch
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Variant that returns the raw response body as a string (also echoed to the console), or
    ''' Nothing on any exception, with a 1-second timeout.
    ''' </summary>
    Public Function GetLocation2(ByVal strIPAddress As String) As String

        ' Get the object used to communicate with the server.
        Dim request As WebRequest = WebRequest.Create("http://freegeoip.net/xml/" & strIPAddress)
        Dim Proxy1 As New WebProxy("http://freegeoip.net/xml/" & strIPAddress, True)

        request.Timeout = 1000

        Try
            ' Get the response.
            Dim response As HttpWebResponse = request.GetResponse()
            ' Get the stream containing content returned by the server.
            Dim dataStream As Stream = response.GetResponseStream()
            ' Open the stream using a StreamReader for easy access.
            Dim reader As StreamReader = New StreamReader(dataStream)
            ' Read the content.
            Dim responseFromServer As String = reader.ReadToEnd()
            ' Display the content.
            Console.WriteLine(responseFromServer)
            ' Clean up the streams.
            reader.Close()
            dataStream.Close()
            response.Close()
            ' The streams are closed only on the success path; on an exception control goes
            ' straight to the Catch.
            Return responseFromServer
        Catch ex As Exception
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Clears every result box to "0" and the country label and flag, then runs the database
    ''' lookup. Resetting RBox2 to "0" also lets the validator re-enable Query later.
    ''' </summary>
    Private Sub QueryButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryButton1.Click

        RBox0.Text = "0"
        RBox1.Text = "0"
        RBox2.Text = "0"
        RBox3.Text = "0"
        RBox4.Text = "0"
        RBox5.Text = "0"
        RBox6.Text = "0"
        RBox7.Text = "0"
        RBox8.Text = "0"
        RBox9.Text = "0"
        RBox10.Text = "0"
        RBox11.Text = "0"
        RBox12.Text = "0"
        RBox13.Text = "0"

        Label4.Text = ""

        PictureBoxF1.Image = Nothing

        ' Pauses the UI thread for 200 ms before the lookup, so the cleared fields are set before
        ' new values arrive.
        Threading.Thread.Sleep(200)

        xSearch()
    End Sub

    ''' <summary>
    ''' Looks up the entered address in the local database and writes the address, its decimal
    ''' value, the two country codes and the country name into RBox0 to RBox4, then shows the flag.
    ''' </summary>
    Public Sub xSearch()
        ' The database lives under the user's ApplicationData folder, in subfolders named by
        ' Form1.CompanyFolder and Form1.AppFolder.
        Me.myPath = System.IO.Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\IPData3.accdb") 'get the full path of the database!

        ' A missing database file stops the lookup before any box is changed, so the zeros set by
        ' QueryButton1_Click remain.
        If System.IO.File.Exists(myPath) = False Then
            MsgBox("The database file cannot be found.")
            Exit Sub
        End If

        'dataadapter 
        Dim DBDA1 As OleDbDataAdapter

        'connectionstring
        Dim connection1 As OleDbConnection

        'perform subnet calcs on the parsed IPbit
        'ip bit  * 2^24           decimal value 
        Dim ip1, ip2, ip3, ip4, DecIP As Double
        ip1 = CInt(IPBox1.Text) * 65536
        ip2 = CInt(IPBox2.Text) * 256
        ip3 = CInt(IPBox3.Text)
        ip4 = CInt(IPBox4.Text)

        'used in xSearch
        DecIP = (256 * (ip1 + ip2 + ip3)) + ip4
        'IPNumber = 16777216*(xxx) + 65536*(xxx) + 256*(xxx) + xxx 

        'local database
        connection1 = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & myPath & ";Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;")
        ' Any failure inside this block (open, query, or an empty result when Rows(0) is read)
        ' lands in the Catch, which writes an "Unknown" result.
        Try
            'open database
            connection1.Open()


            ' Selects the range row whose begin (ipb) and end (ipe) bracket the address. OleDb
            ' binds parameters by position, so @1 and @2 are filled in order, both with the same
            ' decimal value.
            DBDA1 = New OleDbDataAdapter("Select cc2, cc3, cname From ipdata WHERE ipb <= @1 And ipe >= @2", connection1)
            DBDA1.SelectCommand.Parameters.AddWithValue("@1", DecIP)
            DBDA1.SelectCommand.Parameters.AddWithValue("@2", DecIP)
            ' Fill adds the rows into DS1's "ipdata" table; the column order cc2, cc3, cname fixes
            ' the Item(0) to Item(2) reads below.
            DBDA1.Fill(DS1, "ipdata")


            ' RBox0 and RBox1 are written on both the success and the error path, so the address
            ' and its decimal value are always shown after Query.
            RBox0.Text = IPBox1.Text + "." + IPBox2.Text + "." + IPBox3.Text + "." + IPBox4.Text
            RBox1.Text = DecIP
            ' If the table holds no row, Rows(0) throws and the Catch below reports "Unknown" with
            ' "0" for the code fields. Label4 shows the country name, as it does in Form4.
            RBox2.Text = DS1.Tables("ipdata").Rows(0).Item(0)
            RBox3.Text = DS1.Tables("ipdata").Rows(0).Item(1)
            RBox4.Text = DS1.Tables("ipdata").Rows(0).Item(2)
            Label4.Text = RBox4.Text

            ' A country code of "0" means there is no country, so the flag lookup is skipped and
            ' the flag stays cleared.
            If RBox2.Text <> "0" Then
                xFlag()
            End If
            connection1.Close()
            DBDA1.Dispose()

        Catch ex As Exception
            ' Error path: the codes are set to "0", which also lets the validator offer Query
            ' again for a retry.
            connection1.Close()

            'error
            RBox0.Text = IPBox1.Text + "." + IPBox2.Text + "." + IPBox3.Text + "." + IPBox4.Text
            RBox1.Text = DecIP
            RBox2.Text = "0"
            RBox3.Text = "0"
            RBox4.Text = "0"
            Label4.Text = "Unknown"

            PictureBoxF1.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Maps the two-letter country code in RBox2 to a flag image resource. The code is lowercased
    ''' first, so "US" and "us" both match.
    ''' </summary>
    Public Sub xFlag()
        Select Case RBox2.Text.ToLower()
            Case "ad" : PictureBoxF1.Image = My.Resources.flag_ad
            Case "ae" : PictureBoxF1.Image = My.Resources.flag_ae
            Case "af" : PictureBoxF1.Image = My.Resources.flag_af
            Case "ag" : PictureBoxF1.Image = My.Resources.flag_ag
            Case "al" : PictureBoxF1.Image = My.Resources.flag_al
            Case "am" : PictureBoxF1.Image = My.Resources.flag_am
            Case "ao" : PictureBoxF1.Image = My.Resources.flag_ao
            Case "ar" : PictureBoxF1.Image = My.Resources.flag_ar
            Case "at" : PictureBoxF1.Image = My.Resources.flag_at
            Case "au" : PictureBoxF1.Image = My.Resources.flag_au
            Case "az" : PictureBoxF1.Image = My.Resources.flag_az
            Case "ba" : PictureBoxF1.Image = My.Resources.flag_ba
            Case "bb" : PictureBoxF1.Image = My.Resources.flag_bb
            Case "bd" : PictureBoxF1.Image = My.Resources.flag_bd
            Case "be" : PictureBoxF1.Image = My.Resources.flag_be
            Case "bf" : PictureBoxF1.Image = My.Resources.flag_bf
            Case "bg" : PictureBoxF1.Image = My.Resources.flag_bg
            Case "bh" : PictureBoxF1.Image = My.Resources.flag_bh
            Case "bi" : PictureBoxF1.Image = My.Resources.flag_bi
            Case "bj" : PictureBoxF1.Image = My.Resources.flag_bj
            Case "bn" : PictureBoxF1.Image = My.Resources.flag_bn
            Case "bo" : PictureBoxF1.Image = My.Resources.flag_bo
            Case "br" : PictureBoxF1.Image = My.Resources.flag_br
            Case "bs" : PictureBoxF1.Image = My.Resources.flag_bs
            Case "bt" : PictureBoxF1.Image = My.Resources.flag_bt
            Case "bw" : PictureBoxF1.Image = My.Resources.flag_bw
            Case "by" : PictureBoxF1.Image = My.Resources.flag_by
            Case "bz" : PictureBoxF1.Image = My.Resources.flag_bz
            Case "ca" : PictureBoxF1.Image = My.Resources.flag_ca
            Case "cd" : PictureBoxF1.Image = My.Resources.flag_cd
            Case "cf" : PictureBoxF1.Image = My.Resources.flag_cf
            Case "cg" : PictureBoxF1.Image = My.Resources.flag_cg
            Case "ch" : PictureBoxF1.Image = My.Resources.flag_ch
            Case "ci" : PictureBoxF1.Image = My.Resources.flag_ci
            Case "ck" : PictureBoxF1.Image = My.Resources.flag_ck
            Case "cl" : PictureBoxF1.Image = My.Resources.flag_cl
            Case "cm" : PictureBoxF1.Image = My.Resources.flag_cm
            Case "cn" : PictureBoxF1.Image = My.Resources.flag_cn
            Case "co" : PictureBoxF1.Image = My.Resources.flag_co
            Case "cr" : PictureBoxF1.Image = My.Resources.flag_cr
            Case "cu" : PictureBoxF1.Image = My.Resources.flag_cu
            Case "cv" : PictureBoxF1.Image = My.Resources.flag_cv
            Case "cy" : PictureBoxF1.Image = My.Resources.flag_cy
            Case "cz" : PictureBoxF1.Image = My.Resources.flag_cz
            Case "de" : PictureBoxF1.Image = My.Resources.flag_de
            Case "dj" : PictureBoxF1.Image = My.Resources.flag_dj
            Case "dk" : PictureBoxF1.Image = My.Resources.flag_dk
            Case "dm" : PictureBoxF1.Image = My.Resources.flag_dm
            Case "do" : PictureBoxF1.Image = My.Resources.flag_do
            Case "dz" : PictureBoxF1.Image = My.Resources.flag_dz
            Case "ec" : PictureBoxF1.Image = My.Resources.flag_ec
            Case "ee" : PictureBoxF1.Image = My.Resources.flag_ee
            Case "eg" : PictureBoxF1.Image = My.Resources.flag_eg
            Case "er" : PictureBoxF1.Image = My.Resources.flag_er
            Case "es" : PictureBoxF1.Image = My.Resources.flag_es
            Case "et" : PictureBoxF1.Image = My.Resources.flag_et
            Case "fi" : PictureBoxF1.Image = My.Resources.flag_fi
            Case "fj" : PictureBoxF1.Image = My.Resources.flag_fj
            Case "fm" : PictureBoxF1.Image = My.Resources.flag_fm
            Case "fr" : PictureBoxF1.Image = My.Resources.flag_fr
            Case "ga" : PictureBoxF1.Image = My.Resources.flag_ga
            Case "gb" : PictureBoxF1.Image = My.Resources.flag_gb
            Case "gd" : PictureBoxF1.Image = My.Resources.flag_gd
            Case "ge" : PictureBoxF1.Image = My.Resources.flag_ge
            Case "gh" : PictureBoxF1.Image = My.Resources.flag_gh
            Case "gm" : PictureBoxF1.Image = My.Resources.flag_gm
            Case "gn" : PictureBoxF1.Image = My.Resources.flag_gn
            Case "gq" : PictureBoxF1.Image = My.Resources.flag_gq
            Case "gr" : PictureBoxF1.Image = My.Resources.flag_gr
            Case "hn" : PictureBoxF1.Image = My.Resources.flag_hn
            Case "hr" : PictureBoxF1.Image = My.Resources.flag_hr
            Case "ht" : PictureBoxF1.Image = My.Resources.flag_ht
            Case "hu" : PictureBoxF1.Image = My.Resources.flag_hu
            Case "id" : PictureBoxF1.Image = My.Resources.flag_id
            Case "ie" : PictureBoxF1.Image = My.Resources.flag_ie
            Case "il" : PictureBoxF1.Image = My.Resources.flag_il
            Case "in" : PictureBoxF1.Image = My.Resources.flag_in
            Case "iq" : PictureBoxF1.Image = My.Resources.flag_iq
            Case "ir" : PictureBoxF1.Image = My.Resources.flag_ir
            Case "is" : PictureBoxF1.Image = My.Resources.flag_is
            Case "it" : PictureBoxF1.Image = My.Resources.flag_it
            Case "jm" : PictureBoxF1.Image = My.Resources.flag_jm
            Case "jo" : PictureBoxF1.Image = My.Resources.flag_jo
            Case "jp" : PictureBoxF1.Image = My.Resources.flag_jp
            Case "ke" : PictureBoxF1.Image = My.Resources.flag_ke
            Case "kg" : PictureBoxF1.Image = My.Resources.flag_kg
            Case "kh" : PictureBoxF1.Image = My.Resources.flag_kh
            Case "ki" : PictureBoxF1.Image = My.Resources.flag_ki
            Case "km" : PictureBoxF1.Image = My.Resources.flag_km
            Case "kn" : PictureBoxF1.Image = My.Resources.flag_kn
            Case "kp" : PictureBoxF1.Image = My.Resources.flag_kp
            Case "kr" : PictureBoxF1.Image = My.Resources.flag_kr
            Case "kw" : PictureBoxF1.Image = My.Resources.flag_kw
            Case "kz" : PictureBoxF1.Image = My.Resources.flag_kz
            Case "la" : PictureBoxF1.Image = My.Resources.flag_la
            Case "lb" : PictureBoxF1.Image = My.Resources.flag_lb
            Case "lc" : PictureBoxF1.Image = My.Resources.flag_lc
            Case "li" : PictureBoxF1.Image = My.Resources.flag_li
            Case "lk" : PictureBoxF1.Image = My.Resources.flag_lk
            Case "lr" : PictureBoxF1.Image = My.Resources.flag_lr
            Case "ls" : PictureBoxF1.Image = My.Resources.flag_ls
            Case "lt" : PictureBoxF1.Image = My.Resources.flag_lt
            Case "lu" : PictureBoxF1.Image = My.Resources.flag_lu
            Case "lv" : PictureBoxF1.Image = My.Resources.flag_lv
            Case "ly" : PictureBoxF1.Image = My.Resources.flag_ly
            Case "ma" : PictureBoxF1.Image = My.Resources.flag_ma
            Case "mc" : PictureBoxF1.Image = My.Resources.flag_mc
            Case "md" : PictureBoxF1.Image = My.Resources.flag_md
            Case "me" : PictureBoxF1.Image = My.Resources.flag_me
            Case "mg" : PictureBoxF1.Image = My.Resources.flag_mg
            Case "mh" : PictureBoxF1.Image = My.Resources.flag_mh
            Case "mk" : PictureBoxF1.Image = My.Resources.flag_mk
            Case "ml" : PictureBoxF1.Image = My.Resources.flag_ml
            Case "mm" : PictureBoxF1.Image = My.Resources.flag_mm
            Case "mn" : PictureBoxF1.Image = My.Resources.flag_mn
            Case "mr" : PictureBoxF1.Image = My.Resources.flag_mr
            Case "mt" : PictureBoxF1.Image = My.Resources.flag_mt
            Case "mu" : PictureBoxF1.Image = My.Resources.flag_mu
            Case "mv" : PictureBoxF1.Image = My.Resources.flag_mv
            Case "mw" : PictureBoxF1.Image = My.Resources.flag_mw
            Case "mx" : PictureBoxF1.Image = My.Resources.flag_mx
            Case "my" : PictureBoxF1.Image = My.Resources.flag_my
            Case "mz" : PictureBoxF1.Image = My.Resources.flag_mz
            Case "na" : PictureBoxF1.Image = My.Resources.flag_na
            Case "ne" : PictureBoxF1.Image = My.Resources.flag_ne
            Case "ng" : PictureBoxF1.Image = My.Resources.flag_ng
            Case "ni" : PictureBoxF1.Image = My.Resources.flag_ni
            Case "nl" : PictureBoxF1.Image = My.Resources.flag_nl
            Case "no" : PictureBoxF1.Image = My.Resources.flag_no
            Case "np" : PictureBoxF1.Image = My.Resources.flag_np
            Case "nr" : PictureBoxF1.Image = My.Resources.flag_nr
            Case "nu" : PictureBoxF1.Image = My.Resources.flag_nu
            Case "nz" : PictureBoxF1.Image = My.Resources.flag_nz
            Case "om" : PictureBoxF1.Image = My.Resources.flag_om
            Case "pa" : PictureBoxF1.Image = My.Resources.flag_pa
            Case "pe" : PictureBoxF1.Image = My.Resources.flag_pe
            Case "pg" : PictureBoxF1.Image = My.Resources.flag_pg
            Case "ph" : PictureBoxF1.Image = My.Resources.flag_ph
            Case "pk" : PictureBoxF1.Image = My.Resources.flag_pk
            Case "pl" : PictureBoxF1.Image = My.Resources.flag_pl
            Case "ps" : PictureBoxF1.Image = My.Resources.flag_ps
            Case "pt" : PictureBoxF1.Image = My.Resources.flag_pt
            Case "pw" : PictureBoxF1.Image = My.Resources.flag_pw
            Case "py" : PictureBoxF1.Image = My.Resources.flag_py
            Case "qa" : PictureBoxF1.Image = My.Resources.flag_qa
            Case "ro" : PictureBoxF1.Image = My.Resources.flag_ro
            Case "rs" : PictureBoxF1.Image = My.Resources.flag_rs
            Case "ru" : PictureBoxF1.Image = My.Resources.flag_ru
            Case "rw" : PictureBoxF1.Image = My.Resources.flag_rw
            Case "sa" : PictureBoxF1.Image = My.Resources.flag_sa
            Case "sb" : PictureBoxF1.Image = My.Resources.flag_sb
            Case "sc" : PictureBoxF1.Image = My.Resources.flag_sc
            Case "sd" : PictureBoxF1.Image = My.Resources.flag_sd
            Case "se" : PictureBoxF1.Image = My.Resources.flag_se
            Case "sg" : PictureBoxF1.Image = My.Resources.flag_sg
            Case "si" : PictureBoxF1.Image = My.Resources.flag_si
            Case "sk" : PictureBoxF1.Image = My.Resources.flag_sk
            Case "sl" : PictureBoxF1.Image = My.Resources.flag_sl
            Case "sm" : PictureBoxF1.Image = My.Resources.flag_sm
            Case "sn" : PictureBoxF1.Image = My.Resources.flag_sn
            Case "so" : PictureBoxF1.Image = My.Resources.flag_so
            Case "sr" : PictureBoxF1.Image = My.Resources.flag_sr
            Case "ss" : PictureBoxF1.Image = My.Resources.flag_ss
            Case "st" : PictureBoxF1.Image = My.Resources.flag_st
            Case "sv" : PictureBoxF1.Image = My.Resources.flag_sv
            Case "sy" : PictureBoxF1.Image = My.Resources.flag_sy
            Case "sz" : PictureBoxF1.Image = My.Resources.flag_sz
            Case "td" : PictureBoxF1.Image = My.Resources.flag_td
            Case "tg" : PictureBoxF1.Image = My.Resources.flag_tg
            Case "th" : PictureBoxF1.Image = My.Resources.flag_th
            Case "tj" : PictureBoxF1.Image = My.Resources.flag_tj
            Case "tl" : PictureBoxF1.Image = My.Resources.flag_tl
            Case "tm" : PictureBoxF1.Image = My.Resources.flag_tm
            Case "tn" : PictureBoxF1.Image = My.Resources.flag_tn
            Case "to" : PictureBoxF1.Image = My.Resources.flag_to
            Case "tr" : PictureBoxF1.Image = My.Resources.flag_tr
            Case "tt" : PictureBoxF1.Image = My.Resources.flag_tt
            Case "tv" : PictureBoxF1.Image = My.Resources.flag_tv
            Case "tw" : PictureBoxF1.Image = My.Resources.flag_tw
            Case "tz" : PictureBoxF1.Image = My.Resources.flag_tz
            Case "ua" : PictureBoxF1.Image = My.Resources.flag_ua
            Case "ug" : PictureBoxF1.Image = My.Resources.flag_ug
            Case "us" : PictureBoxF1.Image = My.Resources.flag_us
            Case "uy" : PictureBoxF1.Image = My.Resources.flag_uy
            Case "uz" : PictureBoxF1.Image = My.Resources.flag_uz
            Case "va" : PictureBoxF1.Image = My.Resources.flag_va
            Case "vc" : PictureBoxF1.Image = My.Resources.flag_vc
            Case "ve" : PictureBoxF1.Image = My.Resources.flag_ve
            Case "vn" : PictureBoxF1.Image = My.Resources.flag_vn
            Case "vu" : PictureBoxF1.Image = My.Resources.flag_vu
            Case "ws" : PictureBoxF1.Image = My.Resources.flag_ws
            Case "ye" : PictureBoxF1.Image = My.Resources.flag_ye
            Case "za" : PictureBoxF1.Image = My.Resources.flag_za
            Case "zm" : PictureBoxF1.Image = My.Resources.flag_zm
            Case "zw" : PictureBoxF1.Image = My.Resources.flag_zw
            ' Any code without a flag resource, including "0", clears the flag picture.
            Case Else
                PictureBoxF1.Image = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Rating from 0 to 5: shows the matching star image and copies the value into RBox11.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        If TrackBar1.Value = 0 Then PictureBoxS1.Image = My.Resources.Star0
        If TrackBar1.Value = 1 Then PictureBoxS1.Image = My.Resources.Star1
        If TrackBar1.Value = 2 Then PictureBoxS1.Image = My.Resources.Star2
        If TrackBar1.Value = 3 Then PictureBoxS1.Image = My.Resources.Star3
        If TrackBar1.Value = 4 Then PictureBoxS1.Image = My.Resources.Star4
        If TrackBar1.Value = 5 Then PictureBoxS1.Image = My.Resources.Star5
        ' Integer assigned to Text, so RBox11 holds "0" to "5".
        RBox11.Text = TrackBar1.Value
    End Sub


    ''' <summary>
    ''' Commits the entry: builds one row from the current inputs and lookup results, appends it to
    ''' Form1.ListView1, then has Form1 save and reload before this form closes.
    ''' </summary>
    Private Sub OKButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton1.Click
        'perform subnet calcs on the parsed IPbit
        'ip bit  * 2^24           decimal value 

        Dim ip1, ip2, ip3, ip4, DecIP As Double
        ' Same octet-to-decimal conversion as xSearch; the input was already validated, so CInt
        ' gets only digit strings of 0 to 255.
        ip1 = CInt(IPBox1.Text) * 65536
        ip2 = CInt(IPBox2.Text) * 256
        ip3 = CInt(IPBox3.Text)
        ip4 = CInt(IPBox4.Text)

        DecIP = (256 * (ip1 + ip2 + ip3)) + ip4

        'date vars
        Dim DateName1, DateName2, ipAddress, ipNum, notes, cc2, cc3, cname, s1, s2, s3, s4, s5, s6 As String

        Dim mytime As DateTime = DateTime.Now

        'This code makes a date-time string.
        Dim tickCount As Integer

        ' Environment.TickCount supplies two digits that follow the seconds in DateName1.
        tickCount = Environment.TickCount

        Dim tickSuffix As String = ""

        ' Below 100 a fixed "23" is used; otherwise the last two digits are taken, so a count of
        ' 123456 gives "56".
        If tickCount < 100 Then

            tickSuffix = "23"

        Else
            tickSuffix = Microsoft.VisualBasic.Right(tickCount, 2)

        End If

        ' DateName1 joins year, month, day, hour, minute and second as plain numbers with no
        ' separators or padding, then the two tick digits. DateName2 is year, month and day
        ' separated by commas.
        DateName1 = mytime.Year() & mytime.Month() & mytime.Day() & mytime.Hour() & mytime.Minute() & mytime.Second() & tickSuffix
        DateName2 = mytime.Year() & "," & mytime.Month() & "," & mytime.Day()

        ipAddress = (IPBox1.Text + "." + IPBox2.Text + "." + IPBox3.Text + "." + IPBox4.Text)
        ipNum = DecIP
        cc2 = RBox2.Text
        cc3 = RBox3.Text
        cname = RBox4.Text
        s1 = RBox5.Text
        s2 = RBox6.Text
        s3 = RBox7.Text
        s4 = RBox8.Text
        s5 = RBox9.Text
        s6 = RBox10.Text

        ' An empty Rtf string is stored as "0", the same marker used elsewhere for an empty field.
        If NoteBoxR1.Rtf = "" Then
            notes = "0"
        Else
            notes = NoteBoxR1.Rtf
        End If

        ' This array order is the record layout: address text, decimal value, cc2, cc3, cname,
        ' notes, then s1 to s6 from RBox5 to RBox10, then the rating and the two date strings.
        Form1.ListView1.Items.Add(New ListViewItem(New String() {ipAddress, ipNum, cc2, cc3, cname, notes, s1, s2, s3, s4, s5, s6, TrackBar1.Value, DateName1, DateName2}))

        ' Re-enables Form1 first so its save and reload run while it is active.
        Form1.Enabled = True

        ' The save comes before the load, so the new row is written out and the list is rebuilt
        ' from the saved data.
        Form1.xSave()
        Form1.xLoad()
        ' Close raises FormClosed, which clears the open flag, stores the window bounds on Form1
        ' and runs the fade-out.
        Me.Close()

    End Sub

End Class

' Handles the main form's menu, toolbar and record commands: opening help pages after an optional
' prompt, placing and showing the Preferences, About, add and edit windows, sending clipboard and
' undo commands to the focused text control, and deleting and saving IP records. Two timers poll
' the UI. One enables edit menu items from the focused control's state. The other enables delete
' and edit only while ListViewX has a selection, which xDel and the edit handler rely on because
' they read SelectedItems(0). Records are ListView1 rows that xSave rewrites into dataxml, so a
' delete removes the row, saves, calls xLoad and clears the detail boxes in that order.
Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Net
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Menu Strip"

    '============================================================
    '[ITEM Menu][Version History]
    Private Sub VersionHistoryToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click
        ' When B02_Read.set001 is "1" the page opens at once; any other value asks first and opens
        ' only on Yes. Process.Start with a web address hands it to the shell, which opens the
        ' default browser.
        If B02_Read.set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.vendor.example/quicktime/eng/ipsmith.php#history")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.vendor.example/quicktime/eng/ipsmith.php#history")
            End If
        End If
    End Sub


    '============================================================
    '[ITEM Menu][Support]
    Private Sub SupportToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        ' Same prompt rule as the version history item, keyed on B02_Read.set001, but for the
        ' support page.
        If B02_Read.set001 = "1" Then
            System.Diagnostics.Process.Start("http://blog.vendor.example/?p=2439")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://blog.vendor.example/?p=2439")
            End If
        End If
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Try
            Dim xmlDoc As New XmlDocument
            ' If settingsxml0 is missing or cannot be parsed, the load throws and control jumps to
            ' the handlers before Preferences1 is shown, so the window opens only when the
            ' settings file loads.
            xmlDoc.Load(settingsxml0)

            Preferences1.Show()

            ' Empty saved left or top text means no stored position, so the window is centred
            ' horizontally on the main form and aligned with its top edge. Or tests both sides,
            ' and one empty box is enough to fall back to centring.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    ' Example: main form at Left 100 and Width 600 with Preferences1 Width 400
                    ' gives 100 + 100 = 200. The division yields a Double that is converted to an
                    ' Integer on assignment.
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)
                Else
                    ' The wider-window case gives the same centre: main Width 300, Preferences1
                    ' Width 500 and main Left 100 give 100 - 100 = 0, so the window overhangs both
                    ' edges equally.
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If
            Else
                ' The stored texts are converted implicitly to integers; text that is not a number
                ' throws, and the general Catch reports it as a file error after the window is
                ' already shown.
                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text
            End If
            ' Disabling the main form makes Preferences1 behave as modal while Show keeps the call
            ' non-blocking; this line is skipped if anything above throws.
            Me.Enabled = False

        Catch ex As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try

    End Sub

    '============================================================
    '[ITEM Menu][About...]
    Private Sub AboutMyAppToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click
        ' ShowDialog blocks until the window closes, so the window is placed before it.
        Startup1.Top = Me.Top + 100
        ' Example: main Width 800 and Startup1 Width 400 put Startup1 200 pixels right of the main
        ' form's left edge, centred horizontally.
        Startup1.Left = Me.Left + ((Me.Width - Startup1.Width) / 2)
        Startup1.ShowDialog()
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox both derive from TextBoxBase but not from each other, so at most
        ' one of the two checks matches; any other focused control makes the command do nothing.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub

    ''' <summary>
    ''' Only the RichTextBox branch exists because TextBox offers no Redo.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' The items whose names end in 1 act only on a focused RichTextBox, matching the Timer1 branch
    ''' that is the only one to enable them.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every Timer1 tick, so menu states follow focus and undo history with at most one
    ''' interval's delay.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' TextBox branch: Undo follows CanUndo, and Cut, Copy and Paste are enabled whether or not
        ' text is selected; the Redo items and every item ending in 1 keep whatever state an
        ' earlier tick gave them.
        If TypeOf Me.ActiveControl Is TextBox Then
            If CType(Me.ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True

            Else
                UndoToolStripMenuItem.Enabled = False
            End If

            ' CanSelect reflects whether the control can take focus, not whether it holds text, so
            ' Select All stays enabled on an empty box.
            If CType(Me.ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True

            Else
                SelectAllToolStripMenuItem.Enabled = False

            End If

            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True

        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If CType(Me.ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If

            If CType(Me.ActiveControl, RichTextBox).CanRedo() Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If

            If CType(Me.ActiveControl, RichTextBox).CanRedo() Then
                RedoToolStripMenuItem1.Enabled = True
            Else
                RedoToolStripMenuItem1.Enabled = False
            End If

            If CType(Me.ActiveControl, RichTextBox).CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If


            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            ' SelectAllToolStripMenuItem is enabled unconditionally here, while its counterpart
            ' ending in 1 follows CanSelect above.
            SelectAllToolStripMenuItem.Enabled = True


            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True

        Else
            ' Any other focused control, or none, disables every edit item in both sets.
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

#End Region


#Region "Controls"

    '============================================================
    '[PICTUREBOX] METHODE AD DES CONTROLE SUR IMAGE DE FOND:
    Public Sub ControlsOver()
        ' Captured once, so every child offset below comes from PictureBox1's position at the
        ' moment of the call; run this after PictureBox1 is placed, because moving it later does
        ' not update these offsets.
        Dim xPos1 As Integer = PictureBox1.Left
        Dim yPos1 As Integer = PictureBox1.Top

        ' Making the picture box the parent lets Color.Transparent show the picture behind the
        ' control rather than the form. Location is then relative to the new parent, so
        ' subtracting PictureBox1's form position keeps the control at the same form coordinates:
        ' with PictureBox1 at (10, 20), PictureBoxR1 sits at (220, 40) inside it and appears at
        ' (230, 60) on the form.
        PictureBoxR1.Parent = PictureBox1
        PictureBoxR1.BackColor = Color.Transparent
        PictureBoxR1.Location = New System.Drawing.Point(230 - xPos1, 60 - yPos1)

        PictureBoxF1.Parent = PictureBox1
        PictureBoxF1.BackColor = Color.Transparent
        PictureBoxF1.Location = New System.Drawing.Point(360 - xPos1, 64 - yPos1)

        ' The labels form a column at form x 230 with rows 30 pixels apart, from y 100 to 250.
        Label1.Parent = PictureBox1
        Label1.BackColor = Color.Transparent
        Label1.Location = New System.Drawing.Point(230 - xPos1, 100 - yPos1)

        Label2.Parent = PictureBox1
        Label2.BackColor = Color.Transparent
        Label2.Location = New System.Drawing.Point(230 - xPos1, 130 - yPos1)

        Label3.Parent = PictureBox1
        Label3.BackColor = Color.Transparent
        Label3.Location = New System.Drawing.Point(230 - xPos1, 160 - yPos1)

        Label4.Parent = PictureBox1
        Label4.BackColor = Color.Transparent
        Label4.Location = New System.Drawing.Point(230 - xPos1, 190 - yPos1)

        Label5.Parent = PictureBox1
        Label5.BackColor = Color.Transparent
        Label5.Location = New System.Drawing.Point(230 - xPos1, 220 - yPos1)

        Label6.Parent = PictureBox1
        Label6.BackColor = Color.Transparent
        Label6.Location = New System.Drawing.Point(230 - xPos1, 250 - yPos1)

        ' Each OutBox sits at form x 320 on the same row as the label with the matching y, giving
        ' label and value pairs; these boxes keep their own background colour.
        OutBox1.Parent = PictureBox1
        OutBox1.Location = New System.Drawing.Point(320 - xPos1, 100 - yPos1)

        OutBox2.Parent = PictureBox1
        OutBox2.Location = New System.Drawing.Point(320 - xPos1, 130 - yPos1)

        OutBox3.Parent = PictureBox1
        OutBox3.Location = New System.Drawing.Point(320 - xPos1, 160 - yPos1)

        OutBox4.Parent = PictureBox1
        OutBox4.Location = New System.Drawing.Point(320 - xPos1, 190 - yPos1)

        OutBox5.Parent = PictureBox1
        OutBox5.Location = New System.Drawing.Point(320 - xPos1, 220 - yPos1)

        OutBoxR6.Parent = PictureBox1
        OutBoxR6.Location = New System.Drawing.Point(320 - xPos1, 250 - yPos1)

        ' The add and remove buttons are placed directly in PictureBox2's coordinates, 32 pixels
        ' apart, without the offset subtraction.
        AddButton1.Parent = PictureBox2
        AddButton1.BackColor = Color.Transparent
        AddButton1.Location = New System.Drawing.Point(1, 1)

        DelButton1.Parent = PictureBox2
        DelButton1.BackColor = Color.Transparent
        DelButton1.Location = New System.Drawing.Point(33, 1)

    End Sub

#End Region

    '============================================================
    '[MENU ITEMS] etc.
    Private Sub MenuItems1_Tick(sender As System.Object, e As System.EventArgs) Handles MenuItems1.Tick
        ' Polled on every MenuItems1 tick; delete and edit stay disabled unless ListViewX has a
        ' selection, which keeps the UI from reaching xDel or the edit handler with SelectedItems
        ' empty.
        If ListViewX.SelectedItems.Count >= 1 Then
            DelButton1.Enabled = True
            IPRecordDelToolStripMenuItem.Enabled = True
            IPRecordEditToolStripMenuItem.Enabled = True
        Else
            DelButton1.Enabled = False
            IPRecordDelToolStripMenuItem.Enabled = False
            IPRecordEditToolStripMenuItem.Enabled = False
        End If


    End Sub

    '============================================================
    '[TOOL BAR] PREFERENCES
    Private Sub ToolButton1_Click(sender As System.Object, e As System.EventArgs)
        ' Same steps as the Preferences menu item, except that the main form is disabled before
        ' Preferences1 is shown rather than after it is placed.
        Try
            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(settingsxml0)

            Me.Enabled = False
            Preferences1.Show()
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)
                Else
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If
            Else
                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text
            End If

        Catch ex As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub

    '============================================================
    '[PLUS TOOL] Insert More Records
    Private Sub AddButton1_Click(sender As System.Object, e As System.EventArgs) Handles AddButton1.Click
        xAdd()
    End Sub

    Private Sub IPRecordAddToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IPRecordAddToolStripMenuItem.Click
        xAdd()
    End Sub

    Public Sub xAdd()
        ' Form3Box1 holding "1" makes xAdd do nothing; any other text, including empty, opens
        ' Form3.
        If Form3Box1.Text <> "1" Then
            Form3.Show()

            ' Without a stored left or top, Form3 is centred horizontally and placed 10 pixels
            ' below the main form's top; otherwise the stored texts are converted implicitly and
            ' used as they are.
            If Form3LBox1.Text = "" Or Form3TBox1.Text = "" Then
                Form3.Left = Me.Left + ((Me.Width - Form3.Width) / 2)
                Form3.Top = Me.Top + 10
            Else
                Form3.Left = Form3LBox1.Text
                Form3.Top = Form3TBox1.Text
            End If

            ' Size is restored only when both width and height texts are present; one missing
            ' value keeps Form3's current size.
            If Form3WBox1.Text <> "" And Form3HBox1.Text <> "" Then
                Form3.Width = Form3WBox1.Text
                Form3.Height = Form3HBox1.Text
            End If

            ' The main form stops taking input while Form3 is open.
            Me.Enabled = False
        End If

    End Sub


    '============================================================
    '[DELETE TOOL] SUPPRIME L'ITEM SÉLECTIONNÉE DANS LA LISTVIEW
    Private Sub DelButton1_Click(sender As System.Object, e As System.EventArgs) Handles DelButton1.Click
        xDel()
    End Sub

    Private Sub IPRecordDelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IPRecordDelToolStripMenuItem.Click
        xDel()
    End Sub

    Public Sub xDel()
        Dim vResult As Boolean = False
        Dim Index As Integer
        ' Reads the first selected row; with no selection SelectedItems(0) throws, so callers
        ' depend on MenuItems1 having disabled the delete controls.
        Index = ListViewX.SelectedItems(0).Index

        ' B02_Read.set005 equal to "1" skips the confirmation; otherwise the dialog shows the
        ' row's second column, and No returns before anything is removed.
        If B02_Read.set005 <> "1" Then
            Dim iPAddSelected As String
            iPAddSelected = ListViewX.Items(Index).SubItems(1).Text
            If MessageBox.Show("Delete the selected IP address record " & _
                                       "(" & iPAddSelected & ")?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            vResult = True
        Else
            vResult = True
        End If

        If vResult Then
            ' Order matters: the row is removed from ListView1, xSave then writes the remaining
            ' rows to dataxml, xLoad runs next, and xClear empties the detail boxes last.
            ListView1.Items.RemoveAt(Index)
            xSave()
            xLoad()
            xClear()

        End If

    End Sub


    ''' <summary>
    ''' Pressed and released images swap to give the button visual feedback; MouseUp restores the
    ''' resting image.
    ''' </summary>
    Private Sub AddButton1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles AddButton1.MouseDown
        AddButton1.BackgroundImage = My.Resources.AppAdd2
    End Sub

    Private Sub AddButton1_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles AddButton1.MouseUp
        AddButton1.BackgroundImage = My.Resources.AppAdd1
    End Sub

    Private Sub DelButton1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles DelButton1.MouseDown
        DelButton1.BackgroundImage = My.Resources.AppRemove2
    End Sub

    Private Sub DelButton1_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles DelButton1.MouseUp
        DelButton1.BackgroundImage = My.Resources.AppRemove1
    End Sub

    Sub xClear()
        ' Empties every detail field, both pictures and ListView1's selection, leaving the display
        ' with no record shown.
        OutBox1.Text = ""
        OutBox2.Text = ""
        OutBox3.Text = ""
        OutBox4.Text = ""
        OutBox5.Text = ""
        ' OutBoxR6 holds rich text, so its Rtf is reset rather than its Text.
        OutBoxR6.Rtf = ""
        PictureBoxR1.Image = Nothing
        PictureBoxF1.Image = Nothing
        ListView1.SelectedItems.Clear()
    End Sub

    '============================================================
    '[EDIT TOOL] Edit selected Record
    Private Sub IPRecordEditToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IPRecordEditToolStripMenuItem.Click

        ' Form4Box1 holding "1" makes the command do nothing, like the Form3Box1 check in xAdd.
        If Form4Box1.Text <> "1" Then
            Form4.Show()
            Form4.Left = Me.Left + ((Me.Width - Form4.Width) / 2)
            ' Form4 is centred horizontally and placed 61 pixels below the main form's top; no
            ' stored position is used.
            Form4.Top = Me.Top + 61


            Me.Enabled = False

            Dim Index As Integer
            ' The selected row's index is passed in IndexBox1 so Form4 knows which row it is
            ' editing; reading SelectedItems(0) throws when nothing is selected.
            Index = ListViewX.SelectedItems(0).Index
            ' Column 13 holds the star rating as text, the column xSave writes as x2.
            Dim myStar4 As String = ListViewX.Items(Index).SubItems(13).Text
            Form4.IndexBox1.Text = Index

            Form4.CC2Box1.Text = ListViewX.Items(Index).SubItems(3).Text
            ' xCC2 is called with the code just placed in CC2Box1, before the remaining fields are
            ' filled.
            Form4.xCC2(Form4.CC2Box1.Text)
            Form4.CC3Box1.Text = ListViewX.Items(Index).SubItems(4).Text
            Form4.cNameBox1.Text = ListViewX.Items(Index).SubItems(5).Text
            Form4.Label4.Text = ListViewX.Items(Index).SubItems(5).Text
            Form4.NoteBoxR1.Rtf = ListViewX.Items(Index).SubItems(6).Text
            ' The text is converted implicitly, so it must be a whole number within TrackBar1's
            ' Minimum and Maximum or the assignment throws.
            Form4.TrackBar1.Value = myStar4


            ' Ratings 0 to 5 choose the matching star image, for example 3 gives Star3; any other
            ' number leaves PictureBoxS1's current image.
            If CInt(myStar4) = 0 Then
                Form4.PictureBoxS1.Image = My.Resources.Star0
            ElseIf CInt(myStar4) = 1 Then
                Form4.PictureBoxS1.Image = My.Resources.Star1
            ElseIf CInt(myStar4) = 2 Then
                Form4.PictureBoxS1.Image = My.Resources.Star2
            ElseIf CInt(myStar4) = 3 Then
                Form4.PictureBoxS1.Image = My.Resources.Star3
            ElseIf CInt(myStar4) = 4 Then
                Form4.PictureBoxS1.Image = My.Resources.Star4
            ElseIf CInt(myStar4) = 5 Then
                Form4.PictureBoxS1.Image = My.Resources.Star5
            End If

        End If
    End Sub

    '============================================================
    '[SAVE DATA TO XML]
    Public Sub xSave()
        ' Each ListView1 row becomes one ip element under the ipData1 root; the element order here
        ' is the layout of dataxml.
        Dim vItem As ListViewItem
        ' The writer creates or overwrites dataxml in UTF-8, so the file is rewritten in full
        ' on every save.
        Dim writer As New XmlTextWriter(dataxml, System.Text.Encoding.UTF8)
        With writer
            .Formatting = Formatting.Indented
            .WriteStartDocument()
            .WriteStartElement("ipData1")

            For Each vItem In ListView1.Items
                .WriteStartElement("ip")

                ' vItem.Text is the row's first column and SubItems 1 to 14 follow in order, so
                ' every row needs at least 15 columns or the indexer throws.
                .WriteElementString("ipaddress", vItem.Text)
                .WriteElementString("ipnum", vItem.SubItems(1).Text)
                .WriteElementString("cc2", vItem.SubItems(2).Text)
                .WriteElementString("cc3", vItem.SubItems(3).Text)
                .WriteElementString("cname", vItem.SubItems(4).Text)
                .WriteElementString("notes", vItem.SubItems(5).Text)
                .WriteElementString("s1", vItem.SubItems(6).Text)
                .WriteElementString("s2", vItem.SubItems(7).Text)
                .WriteElementString("s3", vItem.SubItems(8).Text)
                .WriteElementString("s4", vItem.SubItems(9).Text)
                .WriteElementString("s5", vItem.SubItems(10).Text)
                .WriteElementString("s6", vItem.SubItems(11).Text)
                .WriteElementString("x1", vItem.SubItems(12).Text)
                .WriteElementString("x2", vItem.SubItems(13).Text)
                .WriteElementString("x3", vItem.SubItems(14).Text)
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteEndDocument()

            ' Flush pushes buffered output to the file and Close releases it, so dataxml can be
            ' read as soon as this returns.
            .Flush()
            .Close()
        End With
    End Sub


End Class

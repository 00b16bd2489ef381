' Loads ip records from an XML file into ListView1, mirrors them into ListViewX with a rating
' icon, and shows the selected record's fields in output boxes. xLoad fills ListView1 first, then
' copies each of its rows into ListViewX behind one extra leading column, so every ListViewX
' subitem index is one higher than the matching ListView1 index. ColWidth1_Tick sizes ListViewX so
' that only the icon and ip address columns have width. Selecting a ListViewX row reads those
' shifted indexes into the OutBox controls and picks a star image from the same rating value, so
' ListViewX must be filled by xLoad before selection has anything to show.
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both lists from the file at dataxml. Clearing first keeps a reload from
    ''' duplicating rows.
    ''' </summary>
    Sub xLoad()
        ListView1.Items.Clear()

        Dim xmlDoc As New XmlDocument
        xmlDoc.Load(dataxml)
        ' The path starts at the document node, so only ip elements directly under an ipData1 root
        ' element are read; a differently named root gives an empty list, and both lists end up
        ' empty.
        Dim records As XmlNodeList = xmlDoc.SelectNodes("ipData1/ip")
        Dim ipaddress, ipnum, cc2, cc3, cname, notes, s1, s2, s3, s4, s5, s6, x1, x2, x3 As String
        For Each record As XmlNode In records
            ' InnerText has already decoded XML entities. Every ip element must have all fifteen
            ' children, or SelectSingleNode returns Nothing and InnerText throws.
            ipaddress = record.SelectSingleNode("ipaddress").InnerText
            ipnum = record.SelectSingleNode("ipnum").InnerText
            cc2 = record.SelectSingleNode("cc2").InnerText
            cc3 = record.SelectSingleNode("cc3").InnerText
            cname = record.SelectSingleNode("cname").InnerText
            notes = record.SelectSingleNode("notes").InnerText
            s1 = record.SelectSingleNode("s1").InnerText
            s2 = record.SelectSingleNode("s2").InnerText
            s3 = record.SelectSingleNode("s3").InnerText
            s4 = record.SelectSingleNode("s4").InnerText
            s5 = record.SelectSingleNode("s5").InnerText
            s6 = record.SelectSingleNode("s6").InnerText
            x1 = record.SelectSingleNode("x1").InnerText
            x2 = record.SelectSingleNode("x2").InnerText
            x3 = record.SelectSingleNode("x3").InnerText
            ' Only these six fields turn a stored "0" into an empty cell; s1 to s6 and x1 to x3
            ' keep "0", which matters because x1 is read as the rating.
            If ipaddress = "0" Then ipaddress = ""
            If ipnum = "0" Then ipnum = ""
            If cc2 = "0" Then cc2 = ""
            If cc3 = "0" Then cc3 = ""
            If cname = "0" Then cname = ""
            If notes = "0" Then notes = ""

            ' The array order fixes the column positions: ipaddress is subitem 0, notes is subitem
            ' 5 and x1 is subitem 12.
            ListView1.Items.Add(New ListViewItem(New String() {ipaddress, ipnum, cc2, cc3, cname, notes, s1, s2, s3, s4, s5, s6, x1, x2, x3}))
        Next

        ' ListViewX is rebuilt from the ListView1 rows just added, not from the XML, so both lists
        ' keep the same row order.
        ListViewX.Items.Clear()
        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            ' Subitem 12 is x1; it picks the row icon here and, shifted to subitem 13 in
            ' ListViewX, the star image on selection.
            Dim rating = ListView1.Items.Item(i).SubItems(12).Text
            ' The new item's own text is empty, so column 0 shows only the icon and each copied
            ' field lands one index higher.
            With ListViewX.Items.Add("")
                If rating = "0" Then
                    .ImageIndex = 0
                ElseIf rating = "1" Then
                    .ImageIndex = 1
                ElseIf rating = "2" Then
                    .ImageIndex = 2
                ElseIf rating = "3" Then
                    .ImageIndex = 3
                ElseIf rating = "4" Then
                    .ImageIndex = 4
                ElseIf rating = "5" Then
                    .ImageIndex = 5
                Else
                    .ImageIndex = 0
                End If
                ' For example, ListView1 subitem 5 (notes) becomes ListViewX subitem 6, which the
                ' selection handler loads into OutBoxR6.
                .SubItems.Add(ListView1.Items.Item(i).SubItems(0).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(1).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(2).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(3).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(4).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(5).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(6).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(7).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(8).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(9).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(10).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(11).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(12).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(13).Text)
                .SubItems.Add(ListView1.Items.Item(i).SubItems(14).Text)
            End With
        Next i
    End Sub
    ''' <summary>
    ''' Reapplies fixed widths on every tick of the ColWidth1 timer; ListViewX needs at least
    ''' fifteen columns, or Columns(14) throws.
    ''' </summary>
    Private Sub ColWidth1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColWidth1.Tick

        ListViewX.Columns(0).Width = 62

        ListViewX.Columns(1).Width = 108

        ' Width 0 hides the remaining data columns, while their values stay in the items for the
        ' selection handler.
        ListViewX.Columns(2).Width = 0

        ListViewX.Columns(3).Width = 0

        ListViewX.Columns(4).Width = 0

        ListViewX.Columns(5).Width = 0

        ListViewX.Columns(6).Width = 0

        ListViewX.Columns(7).Width = 0

        ListViewX.Columns(8).Width = 0

        ListViewX.Columns(9).Width = 0

        ListViewX.Columns(10).Width = 0

        ListViewX.Columns(11).Width = 0

        ListViewX.Columns(12).Width = 0

        ListViewX.Columns(13).Width = 0

        ListViewX.Columns(14).Width = 0

    End Sub
    Private Sub ListViewX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewX.SelectedIndexChanged
        If ListViewX.SelectedItems.Count >= 1 Then    'something has been selected
            ' Every read goes through SelectedItems(0), so with several rows selected only the
            ' first selected row is shown.
            OutBox1.Text = ListViewX.Items.Item(ListViewX.SelectedItems.Item(0).Index).SubItems(1).Text
            OutBox2.Text = ListViewX.Items.Item(ListViewX.SelectedItems.Item(0).Index).SubItems(2).Text
            OutBox3.Text = ListViewX.Items.Item(ListViewX.SelectedItems.Item(0).Index).SubItems(3).Text
            ' cc2 is kept here because it decides below whether xFlags is called.
            Dim FlagStr = OutBox3.Text
            OutBox4.Text = ListViewX.Items.Item(ListViewX.SelectedItems.Item(0).Index).SubItems(4).Text
            OutBox5.Text = ListViewX.Items.Item(ListViewX.SelectedItems.Item(0).Index).SubItems(5).Text
            ' Subitem 6 is notes, assigned as RTF markup rather than plain text.
            OutBoxR6.Rtf = ListViewX.Items.Item(ListViewX.SelectedItems.Item(0).Index).SubItems(6).Text
            ' Subitem 13 is x1, the value that chose the row icon in xLoad; "0" to "5" pick the
            ' matching star image, anything else Star0.
            Dim rating = ListViewX.Items.Item(ListViewX.SelectedItems.Item(0).Index).SubItems(13).Text
            If rating = "0" Then
                PictureBoxR1.Image = My.Resources.Star0
            ElseIf rating = "1" Then
                PictureBoxR1.Image = My.Resources.Star1
            ElseIf rating = "2" Then
                PictureBoxR1.Image = My.Resources.Star2
            ElseIf rating = "3" Then
                PictureBoxR1.Image = My.Resources.Star3
            ElseIf rating = "4" Then
                PictureBoxR1.Image = My.Resources.Star4
            ElseIf rating = "5" Then
                PictureBoxR1.Image = My.Resources.Star5
            Else
                PictureBoxR1.Image = My.Resources.Star0
            End If

            ' A cc2 stored as "0" was emptied by xLoad, so such rows skip xFlags.
            If FlagStr <> "" Then
                xFlags(FlagStr)
            End If
        Else    'nothing has been selected
            ' With no selection every box and both picture boxes are reset, including
            ' PictureBoxF1, which this handler never sets itself.
            OutBox1.Text = ""
            OutBox2.Text = ""
            OutBox3.Text = ""
            OutBox4.Text = ""
            OutBox5.Text = ""
            OutBoxR6.Rtf = ""
            PictureBoxR1.Image = Nothing
            PictureBoxF1.Image = Nothing
        End If
    End Sub
End Class

Imports System.Xml

''' <summary>
''' The preferences window. Form1 shows it, places it and disables itself while it is open.
''' </summary>
Public Class Preferences1

    Private Sub Preferences1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Checked = (B02_Read.set001 = "1")
        CheckBox2.Checked = (B02_Read.set005 = "1")
        FolderBox1.Text = B02_Read.set002
    End Sub

    ''' <summary>
    ''' Form1 is enabled again on every close path, and the position is handed back to Form1 as
    ''' text, the way Form3 and Form4 hand theirs back.
    ''' </summary>
    Private Sub Preferences1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Enabled = True
        Form1.FormPLBox1.Text = Me.Left
        Form1.FormPTBox1.Text = Me.Top
    End Sub

    ''' <summary>
    ''' Writes the three preferences to the settings file and reads it back, so that they take
    ''' effect at once.
    ''' </summary>
    Private Sub OKButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton1.Click
        Try
            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(Form1.settingsxml0)
            xmlDoc.SelectSingleNode("Data/set001").InnerText = If(CheckBox1.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set002").InnerText = FolderBox1.Text
            xmlDoc.SelectSingleNode("Data/set005").InnerText = If(CheckBox2.Checked, "1", "0")
            xmlDoc.Save(Form1.settingsxml0)
            B02_Read.ReadSettings()
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        End Try
        Me.Close()
    End Sub

    Private Sub CloseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton1.Click
        Me.Close()
    End Sub

End Class

Imports System.IO
Imports System.Xml

''' <summary>
''' The settings file: window position and size, and the preferences set in Preferences1.
''' </summary>
Module B01_Settings

    ''' <summary>
    ''' Points Form1.settingsxml0 at the settings file in the program's folder and, when the file
    ''' is absent, writes it with the default values.
    ''' </summary>
    Public Sub CreateSettings()
        Form1.settingsxml0 = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\ipSettings1.xml")
        If File.Exists(Form1.settingsxml0) Then Exit Sub

        Dim writer As New XmlTextWriter(Form1.settingsxml0, System.Text.Encoding.UTF8)
        With writer
            .Formatting = Formatting.Indented
            .WriteStartDocument()
            .WriteStartElement("Data")
            .WriteElementString("WinLeft", "100")
            .WriteElementString("WinTop", "100")
            .WriteElementString("WinWidth", CType(Form1.Width, String))
            .WriteElementString("WinHeight", CType(Form1.Height, String))
            ' set001 "1": web pages open without asking; set002: the folder the data-file dialog
            ' starts in; set005 "1": records are deleted without asking.
            .WriteElementString("set001", "0")
            .WriteElementString("set002", "")
            .WriteElementString("set005", "0")
            .WriteEndElement()
            .WriteEndDocument()
            .Flush()
            .Close()
        End With
    End Sub

End Module

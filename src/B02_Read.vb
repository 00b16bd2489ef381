Imports System.Xml

''' <summary>
''' The values read from the settings file at Form1.settingsxml0.
''' </summary>
Module B02_Read

    ''' <summary>
    ''' set0a and set0b hold the window's left and top edges as text, taken from WinLeft and WinTop.
    ''' </summary>
    Public set0a, set0b, set001, set002, set005 As String

    ''' <summary>
    ''' CreateSettings must set Form1.settingsxml0 first. A missing element makes SelectSingleNode
    ''' return Nothing, so reading InnerText throws NullReferenceException.
    ''' </summary>
    Public Sub ReadSettings()
        Dim xmlDoc As New XmlDocument
        xmlDoc.Load(Form1.settingsxml0)
        set0a = xmlDoc.SelectSingleNode("Data/WinLeft").InnerText
        set0b = xmlDoc.SelectSingleNode("Data/WinTop").InnerText
        set001 = xmlDoc.SelectSingleNode("Data/set001").InnerText
        set002 = xmlDoc.SelectSingleNode("Data/set002").InnerText
        set005 = xmlDoc.SelectSingleNode("Data/set005").InnerText
    End Sub

End Module

Module B02_Read

    ' Window left, top, width and height as read from settings.xml.
    Public set0a As String
    Public set0b As String
    Public set0c As String
    Public set0d As String
    ' Set01 to Set10 of settings.xml: 001 no web prompt, 002 open folder, 003 export folder,
    ' 004 export format, 005 no picture delete prompt, 006 no message delete prompt, 007 to 010
    ' Preferences' CheckBox04 to CheckBox07.
    Public set001 As String
    Public set002 As String
    Public set003 As String
    Public set004 As String
    Public set005 As String
    Public set006 As String
    Public set007 As String
    Public set008 As String
    Public set009 As String
    Public set010 As String

    Sub ReadSettings()
        Dim xmlRead As New XmlDocument()
        xmlRead.XmlResolver = Nothing
        xmlRead.Load(Form1.settingsxml0)

        set0a = xmlRead.SelectSingleNode("Data/WinLeft").InnerText
        set0b = xmlRead.SelectSingleNode("Data/WinTop").InnerText
        set0c = xmlRead.SelectSingleNode("Data/WinWidth").InnerText
        set0d = xmlRead.SelectSingleNode("Data/WinHeight").InnerText
        set001 = xmlRead.SelectSingleNode("Data/Set01").InnerText
        set002 = xmlRead.SelectSingleNode("Data/Set02").InnerText
        set003 = xmlRead.SelectSingleNode("Data/Set03").InnerText
        set004 = xmlRead.SelectSingleNode("Data/Set04").InnerText
        set005 = xmlRead.SelectSingleNode("Data/Set05").InnerText
        set006 = xmlRead.SelectSingleNode("Data/Set06").InnerText
        set007 = xmlRead.SelectSingleNode("Data/Set07").InnerText
        set008 = xmlRead.SelectSingleNode("Data/Set08").InnerText
        set009 = xmlRead.SelectSingleNode("Data/Set09").InnerText
        set010 = xmlRead.SelectSingleNode("Data/Set10").InnerText
    End Sub

End Module

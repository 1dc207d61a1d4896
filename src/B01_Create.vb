Module B01_Create

    ''' <summary>
    ''' Points Form1.settingsxml0 at settings.xml in the application folder and, when that file is
    ''' missing, writes it with the default window bounds and every setting at "0".
    ''' </summary>
    Sub CreateSettings()
        Form1.settingsxml0 = System.IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\settings.xml")
        If File.Exists(Form1.settingsxml0) = True Then Exit Sub

        Dim sWriter As New XmlTextWriter(Form1.settingsxml0, System.Text.Encoding.UTF8)
        With sWriter
            .Formatting = Formatting.Indented
            .WriteStartDocument()    'Write the Xml declaration 
            .WriteStartElement("Data")    'Write root element
            .WriteElementString("WinLeft", "0")
            .WriteElementString("WinTop", "0")
            .WriteElementString("WinWidth", "606")
            .WriteElementString("WinHeight", "540")
            For i As Integer = 1 To 10
                .WriteElementString("Set" & Format(i, "00"), "0")
            Next
            .WriteEndElement()
            .WriteEndDocument()
            .Flush()
            .Close()
        End With
    End Sub

End Module

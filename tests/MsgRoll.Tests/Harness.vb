''' <summary>
''' What the tests share. Every test begins behind Form1_Load's expiry check: it takes the default
''' Form1 without showing it and runs Form1_Load's steps from label 30 (Start). A job that ends in
''' End runs in a child process: this assembly started as "MsgRoll.Tests.exe Class Method".
''' </summary>
Module Harness

    Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' A child runs one scenario. Started with no arguments it is the program relaunching itself:
    ''' it leaves a mark in the application-data folder and returns.
    ''' </summary>
    <STAThread>
    Sub Main(args As String())
        If args.Length = 0 Then
            File.WriteAllText(Path.Combine(Environment.GetEnvironmentVariable("XDG_CONFIG_HOME"), "relaunched"), "")
            Return
        End If
        GetType(Harness).Assembly.GetType("MsgRoll.Tests." & args(0)).GetMethod(args(1)).Invoke(Nothing, Nothing)
    End Sub

    ReadOnly Waiting As New List(Of Timer)

    ReadOnly Property Forms As MsgRoll.My.MyProject.MyForms
        Get
            Return MsgRoll.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Disposes the default forms and points the application-data folder at a new empty one.
    ''' </summary>
    Function NewHome() As String
        Waiting.ForEach(Sub(t) t.Dispose())
        Waiting.Clear()
        Forms.Startup1 = Nothing
        Forms.Form4 = Nothing
        Forms.Form3 = Nothing
        Forms.Preferences1 = Nothing
        Forms.Form5 = Nothing
        Forms.Form2 = Nothing
        Forms.Form1 = Nothing
        Dim home As String = Path.Combine(Path.GetTempPath(), "msgroll-" & Path.GetRandomFileName())
        Directory.CreateDirectory(home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        Return home
    End Function

    Function AppDir(home As String) As String
        Return Path.Combine(home, "BelteZo", "MsgRoll")
    End Function

    ''' <summary>
    ''' Form1_Load from label 30, on the default Form1.
    ''' </summary>
    Function Start() As MsgRoll.Form1
        Dim f As MsgRoll.Form1 = Forms.Form1
        Dim dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), f.CompanyFolder, f.AppFolder)
        Directory.CreateDirectory(Path.Combine(dir, "Pictures"))
        MsgRoll.B01_Create.CreateSettings()
        f.settingsxml1 = Path.Combine(dir, "PictData1.xml")
        f.settingsxml2 = Path.Combine(dir, "MsgData1.xml")
        If File.Exists(f.settingsxml1) Then f.pLoad()
        If File.Exists(f.settingsxml2) Then f.mLoad() : f.mDisplay()
        f.Text = f.AppTitle
        ReadSettings()
        f.Left = set0a
        f.Top = set0b
        set0c = "606"
        set0d = "540"
        f.ControlsOver()
        f.RedoToolStripMenuItem.Enabled = False
        Return f
    End Function

    ''' <summary>
    ''' Raises a control's, menu item's or timer's event as a user or the clock would, through its
    ''' protected On... method (for example "OnClick" or "OnTick").
    ''' </summary>
    Sub Raise(target As Object, method As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(method, Flags).Invoke(target, New Object() {If(e, EventArgs.Empty)})
    End Sub

    Sub Click(target As Object)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>
    ''' Acts on the next visible form of the given type (a modal dialog) once it shows; the next
    ''' test's NewHome stops the wait if none showed.
    ''' </summary>
    Sub WhenShown(typeName As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        Waiting.Add(t)
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = typeName AndAlso f.Visible Then
                                       t.Dispose()
                                       act(f)
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box with the given button; the list receives its text.
    ''' </summary>
    Function Answer(result As DialogResult) As List(Of String)
        Dim said As New List(Of String)
        WhenShown("MessageBoxForm", Sub(f)
                                        said.Add(CStr(f.GetType().GetField("msgbox_text", Flags).GetValue(f)))
                                        f.DialogResult = result
                                    End Sub)
        Return said
    End Function

    ''' <summary>
    ''' Runs an exe under Mono with this process's environment; returns its exit code.
    ''' </summary>
    Function RunExe(exe As String, Optional args As String = "") As Integer
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ " & args) With {.UseShellExecute = False}
        Using p As Process = Process.Start(psi)
            If Not p.WaitForExit(120000) Then p.Kill() : Throw New TimeoutException(exe & " " & args)
            Return p.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' Runs Class.Method of this assembly in a child process, in the current application-data
    ''' folder; returns its exit code.
    ''' </summary>
    Function RunChild(scenario As String) As Integer
        Return RunExe(Assembly.GetExecutingAssembly().Location, scenario.Replace(".", " "))
    End Function

    ''' <summary>
    ''' Writes MsgData1.xml as the program saves it; a row is title, message text, date
    ''' ("year,month,day,hour,minute,second"), picture (code or path) and stars.
    ''' </summary>
    Sub WriteMessages(home As String, ParamArray rows As String()())
        Directory.CreateDirectory(AppDir(home))
        Dim doc = <MsgData><%= From r In rows Select
                                <Messages><mTitle><%= r(0) %></mTitle><mMessage><%= "{\rtf1\ansi " & r(1) & "\par}" %></mMessage>
                                    <mTSecs>1</mTSecs><mDate><%= r(2) %></mDate><pPath><%= r(3) %></pPath><pTSecs><%= r(3) %></pTSecs>
                                    <mStars><%= r(4) %></mStars><X1>0</X1><X2>0</X2><X3>0</X3></Messages> %></MsgData>
        doc.Save(Path.Combine(AppDir(home), "MsgData1.xml"))
    End Sub

    ''' <summary>
    ''' The values of one element in every record of a saved XML file, in order.
    ''' </summary>
    Function Saved(file As String, element As String) As List(Of String)
        Return ReadXml(file).SelectNodes("//" & element).Cast(Of XmlNode)().Select(Function(n) n.InnerText).ToList()
    End Function

    ''' <summary>
    ''' Makes one 96x96 JPEG a title in the Pictures folder and writes PictData1.xml as the program
    ''' saves it; returns the pictures' paths.
    ''' </summary>
    Function WritePictures(home As String, ParamArray titles As String()) As List(Of String)
        Dim folder As String = Path.Combine(AppDir(home), "Pictures")
        Directory.CreateDirectory(folder)
        Dim files As List(Of String) = titles.Select(Function(t) Path.Combine(folder, t & ".jpg")).ToList()
        For Each file As String In files
            Using picture As New Bitmap(96, 96)
                picture.Save(file, Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Dim doc = <PictData><%= From i In Enumerable.Range(0, titles.Length) Select
                                 <MsgPictures><pTitle><%= titles(i) %></pTitle><pFile><%= files(i) %></pFile><pSecs><%= "3" & i %></pSecs>
                                     <X1>0</X1><X2>0</X2><X3>0</X3></MsgPictures> %></PictData>
        doc.Save(Path.Combine(AppDir(home), "PictData1.xml"))
        Return files
    End Function

    ''' <summary>
    ''' A private field of a form or dialog, for working a Mono dialog as a user would.
    ''' </summary>
    Function Field(Of T)(owner As Object, name As String, Optional declaredIn As Type = Nothing) As T
        Return CType(If(declaredIn, owner.GetType()).GetField(name, Flags).GetValue(owner), T)
    End Function

    ''' <summary>
    ''' Acts on the next common dialog (file or folder) once it shows.
    ''' </summary>
    Sub WhenDialog(act As Action(Of CommonDialog))
        WhenShown("DialogForm", Sub(f) act(Field(Of CommonDialog)(f, "owner")))
    End Sub

    ''' <summary>
    ''' Sets one node of settings.xml (made by Start) and reads the settings again.
    ''' </summary>
    Sub SetSetting(node As String, value As String)
        Dim doc As XmlDocument = ReadXml(Forms.Form1.settingsxml0)
        doc.SelectSingleNode("Data/" & node).InnerText = value
        doc.Save(Forms.Form1.settingsxml0)
        ReadSettings()
    End Sub

    ''' <summary>
    ''' True once a file that another process writes exists (waits up to 30 seconds).
    ''' </summary>
    Function Appears(file As String) As Boolean
        For i As Integer = 1 To 300
            If IO.File.Exists(file) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>
    ''' True once the program has relaunched itself (the relaunch leaves its mark).
    ''' </summary>
    Function Relaunched(home As String) As Boolean
        Return Appears(Path.Combine(home, "relaunched"))
    End Function

    Function ReadXml(file As String) As XmlDocument
        Dim doc As New XmlDocument()
        doc.Load(file)
        Return doc
    End Function

End Module

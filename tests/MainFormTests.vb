Imports WindowsApplication1

''' <summary>
''' All helpers use relative paths such as bz2config.cfg and game-record.txt, which resolve against
''' the current directory that NewFolder last set, so each test first calls NewFolder directly or
''' through OpenWith or RunChild.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' Holds the 21 lines in file order; index 19 is EnableS3TC and index 20 is useShaders, which
    ''' SaveWritesTheBoxesAndNoOnlyForOff reads by position.
    ''' </summary>
    Private Shared ReadOnly Defaults() As String = {"Resolution=1024x768", "vSync=Default", "Fullscreen=Yes", "TextureDetail=VeryHigh", "AASamples=1", "Anisotropy=1", "FrameRate=60", "ViewDistance=High", "Clouds=MovingHigh", "Particles=High", "Models=Detailed", "Sound=5", "Music=5", "Gamepad=0", "0", "0 1 2 3 0 1 2 3", "38 40 37 39 90 88 67 80", "0", "-1 0 0", "EnableS3TC=Yes", "useShaders=Yes"}
    ''' <summary>
    ''' Every line differs from the same line in Defaults, so a line the form rewrote to its default
    ''' would break a comparison with CustomText.
    ''' </summary>
    Private Shared ReadOnly Custom() As String = {"Resolution=1280x720", "vSync=No", "Fullscreen=No", "TextureDetail=Medium", "AASamples=4", "Anisotropy=8", "FrameRate=30", "ViewDistance=Low", "Clouds=Static", "Particles=Off", "Models=Simple", "Sound=2", "Music=7", "Gamepad=1", "1", "3 2 1 0 3 2 1 0", "87 83 65 68 32 16 17 27", "1", "0 1 1", "EnableS3TC=No", "useShaders=No"}
    Private Shared ReadOnly CustomText As String = String.Join(ControlChars.CrLf, Custom)

    ' Makes a new empty working folder, with a settings file of the given lines unless there are none.
    Private Function NewFolder(ByVal ParamArray Lines() As String) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        Directory.SetCurrentDirectory(Folder)
        ' Lines are joined with no trailing CrLf, and tests compare whole files with strings
        ' joined the same way.
        If Lines.Length > 0 Then File.WriteAllText("bz2config.cfg", String.Join(ControlChars.CrLf, Lines))
        Return Folder
    End Function

    ''' <summary>
    ''' With no lines there is no settings file, so the form starts from its defaults.
    ''' </summary>
    Private Function OpenWith(ByVal ParamArray Lines() As String) As MainForm
        NewFolder(Lines)
        Dim Form As New MainForm()
        Form.Show()
        Return Form
    End Function

    Private Function Settings() As String
        Return File.ReadAllText("bz2config.cfg")
    End Function

    Private Function Box(ByVal Form As MainForm, ByVal Name As String) As Control
        ' Searches nested controls too; indexing (0) throws when no control has that name, so a
        ' renamed control fails the test at once.
        Return Form.Controls.Find(Name, True)(0)
    End Function

    Private Sub Click(ByVal Form As MainForm, ByVal Name As String)
        CType(Box(Form, Name), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub FirstStartWritesTheDefaults()
        NewFolder()
        ' The form is created but never shown, yet the file must already hold the defaults, so the
        ' constructor writes them.
        Using Form As New MainForm()
            Assert.Equal(String.Join(ControlChars.CrLf, Defaults), Settings())
        End Using
    End Sub

    <Fact>
    Public Sub StartShowsTheFileAndSaveKeepsItsOtherLines()
        ' Copies Custom so the shared array stays intact for other tests.
        Dim Lines() As String = CType(Custom.Clone(), String())
        Lines(0) = "Resolution=1x1"
        Lines(4) = "AASamples=0"
        Lines(5) = "Anisotropy=1"
        Using Form As MainForm = OpenWith(Lines)
            Assert.Equal("1024x768", Box(Form, "ResolutionBox").Text)
            Assert.Equal("Medium", Box(Form, "TextureBox").Text)
            Assert.Equal("Off", Box(Form, "CompressBox").Text)
            Click(Form, "SaveButton")
        End Using
        ' Only these two lines change; all the others must come back exactly as read.
        Lines(0) = "Resolution=1024x768"
        Lines(4) = "AASamples=1"
        Assert.Equal(String.Join(ControlChars.CrLf, Lines), Settings())
    End Sub

    <Fact>
    Public Sub SaveWritesTheBoxesAndNoOnlyForOff()
        Using Form As MainForm = OpenWith()
            Box(Form, "ResolutionBox").Text = "1920x1080"
            Box(Form, "CompressBox").Text = "Off"
            ' Neither On nor Off; the first Save writes No only for the box holding exactly Off,
            ' and the second shows that any other text gives Yes.
            Box(Form, "ShaderBox").Text = "Maybe"
            Click(Form, "SaveButton")
            Dim Saved() As String = Split(Settings(), ControlChars.CrLf)
            Assert.Equal("Resolution=1920x1080", Saved(0))
            Assert.Equal("EnableS3TC=No", Saved(19))
            Assert.Equal("useShaders=Yes", Saved(20))
            Box(Form, "CompressBox").Text = "Maybe"
            Box(Form, "ShaderBox").Text = "Off"
            Click(Form, "SaveButton")
            Assert.EndsWith("EnableS3TC=Yes" + ControlChars.CrLf + "useShaders=No", Settings())
        End Using
    End Sub

    <Theory>
    <InlineData("LowPresetButton", "Low", "Low", "Static", "Low", "Simple", "On", "Off")>
    <InlineData("MediumPresetButton", "Medium", "Medium", "MovingLow", "Medium", "Detailed", "On", "Off")>
    <InlineData("HighPresetButton", "High", "High", "MovingHigh", "High", "Detailed", "On", "On")>
    <InlineData("VeryHighPresetButton", "VeryHigh", "VeryHigh", "MovingHigh", "VeryHigh", "Detailed", "Off", "On")>
    Public Sub PresetSetsOnlyTheDetailBoxesAndWritesNothing(ByVal Preset As String, ByVal ParamArray Details() As String)
        ' Order matches the InlineData columns; for example the Low preset gives Low, Low, Static,
        ' Low, Simple, then On for compression and Off for shaders.
        Dim DetailBoxes() As String = {"TextureBox", "ViewBox", "CloudsBox", "ParticlesBox", "ModelsBox", "CompressBox", "ShaderBox"}
        Dim KeptBoxes() As String = {"ResolutionBox", "vSyncBox", "FullScreenBox", "FrameRateBox", "AABox", "AnisoBox"}
        Using Form As MainForm = OpenWith(Custom)
            Click(Form, Preset)
            Assert.Equal(Details, DetailBoxes.Select(Function(Name) Box(Form, Name).Text))
            Assert.Equal(New String() {"1280x720", "No", "No", "30", "4", "8"}, KeptBoxes.Select(Function(Name) Box(Form, Name).Text))
        End Using
        ' After the form is disposed the file still equals CustomText, so a preset writes nothing.
        Assert.Equal(CustomText, Settings())
    End Sub

    ' Runs ChildProcess in a folder holding the Custom settings file and the given game files.
    Private Function RunChild(ByVal Button As String, ByVal ParamArray Games() As String) As Integer
        Dim Folder As String = NewFolder(Custom)
        Dim Here As String = AppDomain.CurrentDomain.BaseDirectory
        For Each Game As String In Games
            File.Copy(Path.Combine(Here, Game), Game)
        Next
        ' Arguments become ChildProcess's folder (quoted for spaces), button name, TextureBox and
        ' High; exit code 0 means the button ended the child, 3 means nothing did.
        Dim Child As Process = Process.Start(Path.Combine(Here, "Tests.exe"), """" + Folder + """ " + Button + " TextureBox High")
        Child.WaitForExit()
        Return Child.ExitCode
    End Function

    ' What the stand-in game recorded: the name it was started under, then the settings it found.
    Private Function GameRecord() As String
        For Wait As Integer = 1 To 100
            ' The game runs in its own process, so this polls up to 100 times, 200 ms apart, and
            ' waits for the last settings line so a half-written record is not returned; Nothing
            ' means no record appeared.
            If File.Exists("game-record.txt") AndAlso File.ReadAllText("game-record.txt").Contains("useShaders=") Then Return File.ReadAllText("game-record.txt")
            Threading.Thread.Sleep(200)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub SaveAndLaunchSavesThenStartsTheFullVersion()
        ' Both games are present, and the record names BlastZone2.exe, so the full version is
        ' started rather than the demo.
        Assert.Equal(0, RunChild("SaveAndLaunchButton", "BlastZone2.exe", "BlastZone2Demo.exe"))
        Assert.Contains("TextureDetail=High", Settings())
        Assert.Equal("Started as BlastZone2.exe" + ControlChars.CrLf + Settings(), GameRecord())
    End Sub

    <Theory>
    <InlineData("BlastZone2Demo.exe")>
    <InlineData()>
    Public Sub DiscardAndLaunchStartsWhatIsThereWithTheOldFile(ByVal ParamArray Games() As String)
        ' With only the demo present it starts that; with no game the child still exits with 0 and
        ' nothing starts, and in both cases the typed High is not saved.
        Assert.Equal(0, RunChild("DiscardAndLaunchButton", Games))
        Assert.Equal(CustomText, Settings())
        If Games.Length = 0 Then
            Assert.False(File.Exists("game-record.txt"))
        Else
            Assert.Equal("Started as BlastZone2Demo.exe" + ControlChars.CrLf + Settings(), GameRecord())
        End If
    End Sub

    <Fact>
    Public Sub CloseEndsWithoutSaving()
        ' Close also ends the child itself and leaves the file as it was.
        Assert.Equal(0, RunChild("CloseButton"))
        Assert.Equal(CustomText, Settings())
    End Sub
End Class

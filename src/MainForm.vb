' Loads a game configuration file into the form's setting boxes when the form is built, lets the
' user edit them or apply a preset, and writes them back before optionally starting the game.
' ReadConfig and SaveConfig share a strict line-by-line layout: eleven named settings, then eight
' lines kept verbatim in the ExtraLine fields, then the EnableS3TC and useShaders flags.
' ReadConfig matches each setting by its position in the file, not by its key. Any line added to
' or moved in SaveConfig must therefore change at the same position in ReadConfig. The launch
' paths end the launcher process once the game has started.
Imports System.Runtime.InteropServices
Imports System.IO

Public Class MainForm

    ''' <summary>
    ''' Win32 SetFocus gives keyboard focus to the given window handle; LaunchGame calls it on the
    ''' started game's main window.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetFocus", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> Public Shared Function SetFocusAPI(ByVal hWnd As IntPtr) As IntPtr
    End Function 'SetFocusAPI

    ''' <summary>
    ''' The eight ExtraLine fields carry the file lines after Models that the form does not show.
    ''' ReadConfig replaces them with the file's lines and SaveConfig writes them back unchanged, so
    ''' those settings survive a save. The initial values here are written only when no file exists
    ''' yet.
    ''' </summary>
    Private ExtraLine1 As String = "Sound=5"
    Private ExtraLine2 As String = "Music=5"
    Private ExtraLine3 As String = "Gamepad=0"
    Private ExtraLine4 As String = "0"
    Private ExtraLine5 As String = "0 1 2 3 0 1 2 3"
    Private ExtraLine6 As String = "38 40 37 39 90 88 67 80"
    Private ExtraLine7 As String = "0"
    Private ExtraLine8 As String = "-1 0 0"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' ReadConfig must run after InitializeComponent because it reads and sets the boxes' Text.
        ' With no file present, it saves the designer defaults instead.
        ReadConfig()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ' The code is executed when “Save and Launch” button is clicked.
    Private Sub SaveAndLaunchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndLaunchButton.Click
        ' Saving first means the game reads the updated file when it starts.
        SaveConfig()
        LaunchGame()
    End Sub

    ' The code is executed when “Discard and Launch” button is clicked.
    Private Sub DiscardAndLaunchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscardAndLaunchButton.Click
        ' The file keeps its previous contents, and edits made in the form are lost when the
        ' launcher ends.
        LaunchGame()
    End Sub

    ''' <summary>
    ''' The full executable is preferred over the demo, both looked up relative to the current
    ''' directory. If neither exists, End quits the launcher without starting anything.
    ''' </summary>
    Private Sub LaunchGame()
        Dim myProcess As New Process()

        If File.Exists("BlastZone2.exe") Then
            myProcess.StartInfo.FileName = "BlastZone2.exe"
        ElseIf File.Exists("BlastZone2Demo.exe") Then
            myProcess.StartInfo.FileName = "BlastZone2Demo.exe"
        Else
            End
        End If

        ' Once the game is started and given focus, End closes the launcher, so it never stays
        ' open alongside the game.
        myProcess.Start()
        SetFocusAPI(myProcess.MainWindowHandle)
        End
    End Sub

    ' The code is executed when “Save” button is clicked.
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        SaveConfig()
    End Sub

    ' The code is executed when “Close” button is clicked.
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        End
    End Sub

    ''' <summary>
    ''' Builds the whole file in memory in the fixed order ReadConfig expects, then writes it in one
    ''' call. Each line ends in CrLf except the last, useShaders.
    ''' </summary>
    Private Sub SaveConfig()
        Dim ConfigText As String = ""
        ConfigText += "Resolution=" + ResolutionBox.Text + ControlChars.CrLf
        ConfigText += "vSync=" + vSyncBox.Text + ControlChars.CrLf
        ConfigText += "Fullscreen=" + FullScreenBox.Text + ControlChars.CrLf
        ConfigText += "TextureDetail=" + TextureBox.Text + ControlChars.CrLf
        ' The form shows Off, while the file stores the number 1.
        ConfigText += "AASamples=" + If(AABox.Text = "Off", "1", AABox.Text) + ControlChars.CrLf
        ' As with AASamples, "Off" is stored as 1. For example, "8" writes "Anisotropy=8" and
        ' "Off" writes "Anisotropy=1".
        ConfigText += "Anisotropy=" + If(AnisoBox.Text = "Off", "1", AnisoBox.Text) + ControlChars.CrLf
        ConfigText += "FrameRate=" + FrameRateBox.Text + ControlChars.CrLf
        ConfigText += "ViewDistance=" + ViewBox.Text + ControlChars.CrLf
        ConfigText += "Clouds=" + CloudsBox.Text + ControlChars.CrLf
        ConfigText += "Particles=" + ParticlesBox.Text + ControlChars.CrLf
        ConfigText += "Models=" + ModelsBox.Text + ControlChars.CrLf

        ' Written as read. If ReadConfig hit end of file, the field is Nothing, and VB string
        ' concatenation treats Nothing as empty, giving a blank line.
        ConfigText += ExtraLine1 + ControlChars.CrLf
        ConfigText += ExtraLine2 + ControlChars.CrLf
        ConfigText += ExtraLine3 + ControlChars.CrLf
        ConfigText += ExtraLine4 + ControlChars.CrLf
        ConfigText += ExtraLine5 + ControlChars.CrLf
        ConfigText += ExtraLine6 + ControlChars.CrLf
        ConfigText += ExtraLine7 + ControlChars.CrLf
        ConfigText += ExtraLine8 + ControlChars.CrLf

        ' Only the exact text "Off" writes No. "On", or any other text including an empty box,
        ' writes Yes.
        ConfigText += "EnableS3TC="
        If CompressBox.Text = "Off" Then
            ConfigText += "No"
        Else
            ConfigText += "Yes"
        End If

        ' The CrLf here ends the EnableS3TC line, so useShaders starts a new line.
        ConfigText += ControlChars.CrLf + "useShaders="
        If ShaderBox.Text = "Off" Then
            ConfigText += "No"
        Else
            ConfigText += "Yes"
        End If

        ' WriteAllText replaces any existing file. The relative path resolves against the current
        ' directory, the same place ReadConfig and LaunchGame look.
        File.WriteAllText("bz2config.cfg", ConfigText)


    End Sub

    ''' <summary>
    ''' Reads one line per setting in file order and compares it to whole, case-sensitive strings. A
    ''' line that matches none of them leaves that box at its designer value. When the file runs
    ''' out, ReadLine returns Nothing, which matches no comparison, so the remaining boxes stay
    ''' unchanged.
    ''' </summary>
    Private Sub ReadConfig()
        Dim ConfigText As String
        'Name the file we want to read
        If File.Exists("bz2config.cfg") = False Then
            ' On first run this creates the file from the current box values and the ExtraLine
            ' defaults, so later reads find all the lines.
            SaveConfig()
            Exit Sub
        End If
        Dim objReader As New StreamReader("bz2config.cfg")
        'read the first line from the file
        ConfigText = objReader.ReadLine()
        ' The first line must be the resolution. "Resolution=1280x720" sets the box to "1280x720",
        ' while an unlisted size such as "Resolution=3840x2160" leaves the box as it was.
        If ConfigText = "Resolution=640x480" Then ResolutionBox.Text = "640x480"
        If ConfigText = "Resolution=800x600" Then ResolutionBox.Text = "800x600"
        If ConfigText = "Resolution=1024x768" Then ResolutionBox.Text = "1024x768"
        If ConfigText = "Resolution=1152x864" Then ResolutionBox.Text = "1152x864"
        If ConfigText = "Resolution=1280x960" Then ResolutionBox.Text = "1280x960"
        If ConfigText = "Resolution=1280x1024" Then ResolutionBox.Text = "1280x1024"
        If ConfigText = "Resolution=1600x1200" Then ResolutionBox.Text = "1600x1200"
        If ConfigText = "Resolution=1024x600" Then ResolutionBox.Text = "1024x600"
        If ConfigText = "Resolution=1280x720" Then ResolutionBox.Text = "1280x720"
        If ConfigText = "Resolution=1280x768" Then ResolutionBox.Text = "1280x768"
        If ConfigText = "Resolution=1280x800" Then ResolutionBox.Text = "1280x800"
        If ConfigText = "Resolution=1360x768" Then ResolutionBox.Text = "1360x768"
        If ConfigText = "Resolution=1366x768" Then ResolutionBox.Text = "1366x768"
        If ConfigText = "Resolution=1440x900" Then ResolutionBox.Text = "1440x900"
        If ConfigText = "Resolution=1600x900" Then ResolutionBox.Text = "1600x900"
        If ConfigText = "Resolution=1680x1050" Then ResolutionBox.Text = "1680x1050"
        If ConfigText = "Resolution=1920x1080" Then ResolutionBox.Text = "1920x1080"
        If ConfigText = "Resolution=1920x1200" Then ResolutionBox.Text = "1920x1200"
        If ConfigText = "Resolution=1920x1200" Then ResolutionBox.Text = "1920x1200"
        If ConfigText = "Resolution=2048x1152" Then ResolutionBox.Text = "2048x1152"
        If ConfigText = "Resolution=2560x1600" Then ResolutionBox.Text = "2560x1600"

        ConfigText = objReader.ReadLine()
        If ConfigText = "vSync=Yes" Then vSyncBox.Text = "Yes"
        If ConfigText = "vSync=No" Then vSyncBox.Text = "No"
        If ConfigText = "vSync=Default" Then vSyncBox.Text = "Default"

        ConfigText = objReader.ReadLine()
        If ConfigText = "Fullscreen=Yes" Then FullScreenBox.Text = "Yes"
        If ConfigText = "Fullscreen=No" Then FullScreenBox.Text = "No"

        ConfigText = objReader.ReadLine()
        If ConfigText = "TextureDetail=Low" Then TextureBox.Text = "Low"
        If ConfigText = "TextureDetail=Medium" Then TextureBox.Text = "Medium"
        If ConfigText = "TextureDetail=High" Then TextureBox.Text = "High"
        If ConfigText = "TextureDetail=VeryHigh" Then TextureBox.Text = "VeryHigh"

        ConfigText = objReader.ReadLine()
        ' Both 0 and 1 show as "Off", but SaveConfig writes 1. A file holding "AASamples=0"
        ' therefore becomes "AASamples=1" after a save.
        If ConfigText = "AASamples=1" Or ConfigText = "AASamples=0" Then AABox.Text = "Off"
        If ConfigText = "AASamples=2" Then AABox.Text = "2"
        If ConfigText = "AASamples=4" Then AABox.Text = "4"
        If ConfigText = "AASamples=6" Then AABox.Text = "6"
        If ConfigText = "AASamples=8" Then AABox.Text = "8"
        If ConfigText = "AASamples=16" Then AABox.Text = "16"

        ConfigText = objReader.ReadLine()
        If ConfigText = "Anisotropy=1" Or ConfigText = "Anisotropy=0" Then AnisoBox.Text = "Off"
        If ConfigText = "Anisotropy=2" Then AnisoBox.Text = "2"
        If ConfigText = "Anisotropy=4" Then AnisoBox.Text = "4"
        If ConfigText = "Anisotropy=8" Then AnisoBox.Text = "8"
        If ConfigText = "Anisotropy=16" Then AnisoBox.Text = "16"

        ConfigText = objReader.ReadLine()
        If ConfigText = "FrameRate=60" Then FrameRateBox.Text = "60"
        If ConfigText = "FrameRate=30" Then FrameRateBox.Text = "30"
        If ConfigText = "FrameRate=unlocked" Then FrameRateBox.Text = "unlocked"

        ConfigText = objReader.ReadLine()
        If ConfigText = "ViewDistance=Low" Then ViewBox.Text = "Low"
        If ConfigText = "ViewDistance=Medium" Then ViewBox.Text = "Medium"
        If ConfigText = "ViewDistance=High" Then ViewBox.Text = "High"
        If ConfigText = "ViewDistance=VeryHigh" Then ViewBox.Text = "VeryHigh"

        ConfigText = objReader.ReadLine()
        If ConfigText = "Clouds=Off" Then CloudsBox.Text = "Off"
        If ConfigText = "Clouds=Static" Then CloudsBox.Text = "Static"
        If ConfigText = "Clouds=MovingLow" Then CloudsBox.Text = "MovingLow"
        If ConfigText = "Clouds=MovingHigh" Then CloudsBox.Text = "MovingHigh"

        ConfigText = objReader.ReadLine()
        If ConfigText = "Particles=Off" Then ParticlesBox.Text = "Off"
        If ConfigText = "Particles=Low" Then ParticlesBox.Text = "Low"
        If ConfigText = "Particles=Medium" Then ParticlesBox.Text = "Medium"
        If ConfigText = "Particles=High" Then ParticlesBox.Text = "High"
        If ConfigText = "Particles=VeryHigh" Then ParticlesBox.Text = "VeryHigh"

        ConfigText = objReader.ReadLine()
        If ConfigText = "Models=Simple" Then ModelsBox.Text = "Simple"
        If ConfigText = "Models=Detailed" Then ModelsBox.Text = "Detailed"

        ' The eight lines are stored without any check. Their count and position must match the
        ' eight writes in SaveConfig.
        ExtraLine1 = objReader.ReadLine()
        ExtraLine2 = objReader.ReadLine()
        ExtraLine3 = objReader.ReadLine()
        ExtraLine4 = objReader.ReadLine()
        ExtraLine5 = objReader.ReadLine()
        ExtraLine6 = objReader.ReadLine()
        ExtraLine7 = objReader.ReadLine()
        ExtraLine8 = objReader.ReadLine()

        ConfigText = objReader.ReadLine()
        ' The file's Yes/No is shown as On/Off; SaveConfig converts it back.
        If ConfigText = "EnableS3TC=Yes" Then CompressBox.Text = "On"
        If ConfigText = "EnableS3TC=No" Then CompressBox.Text = "Off"

        ConfigText = objReader.ReadLine()
        If ConfigText = "useShaders=Yes" Then ShaderBox.Text = "On"
        If ConfigText = "useShaders=No" Then ShaderBox.Text = "Off"

        'close the reader
        objReader.Close()

    End Sub

    ''' <summary>
    ''' The presets change only texture, view distance, clouds, particles, models, compression and
    ''' shaders. Resolution, vSync, fullscreen, anti-aliasing, anisotropy and frame rate stay as
    ''' they are. Nothing is written until a save button is clicked.
    ''' </summary>
    Private Sub LowPresetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowPresetButton.Click
        TextureBox.Text = "Low"
        ViewBox.Text = "Low"
        CloudsBox.Text = "Static"
        ParticlesBox.Text = "Low"
        ModelsBox.Text = "Simple"
        CompressBox.Text = "On"
        ShaderBox.Text = "Off"
    End Sub

    Private Sub MediumPresetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediumPresetButton.Click
        TextureBox.Text = "Medium"
        ViewBox.Text = "Medium"
        CloudsBox.Text = "MovingLow"
        ParticlesBox.Text = "Medium"
        ModelsBox.Text = "Detailed"
        CompressBox.Text = "On"
        ShaderBox.Text = "Off"
    End Sub

    Private Sub HighPresetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighPresetButton.Click
        TextureBox.Text = "High"
        ViewBox.Text = "High"
        CloudsBox.Text = "MovingHigh"
        ParticlesBox.Text = "High"
        ModelsBox.Text = "Detailed"
        CompressBox.Text = "On"
        ShaderBox.Text = "On"
    End Sub

    ''' <summary>
    ''' This is the only preset that sets compression to "Off", so saving afterwards writes
    ''' "EnableS3TC=No".
    ''' </summary>
    Private Sub VeryHighPresetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeryHighPresetButton.Click
        TextureBox.Text = "VeryHigh"
        ViewBox.Text = "VeryHigh"
        CloudsBox.Text = "MovingHigh"
        ParticlesBox.Text = "VeryHigh"
        ModelsBox.Text = "Detailed"
        CompressBox.Text = "Off"
        ShaderBox.Text = "On"
    End Sub
End Class

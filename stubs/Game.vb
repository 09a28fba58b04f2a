' Stand-in for the game that the settings screen starts; no game is rebuilt here. Started as the
' full version or the demo, it records in its working folder the name it was started under and the
' settings file it found there, then ends.
Module Game

    Sub Main()
        Dim Record As String = "Started as " + Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location) + ControlChars.CrLf
        If File.Exists("bz2config.cfg") Then
            Record += File.ReadAllText("bz2config.cfg")
        Else
            Record += "No bz2config.cfg"
        End If
        File.WriteAllText("game-record.txt", Record)
    End Sub
End Module

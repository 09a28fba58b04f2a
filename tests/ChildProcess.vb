''' <summary>
''' Opens MainForm in the folder given first, types the value given last into the box named third
''' and presses the button named second. The buttons that launch the game or close the program end
''' the whole process, so the tests run this as a child process; exit code 3 means nothing ended it.
''' </summary>
Module ChildProcess

    Sub Main(ByVal Args() As String)
        Directory.SetCurrentDirectory(Args(0))
        Dim Form As New WindowsApplication1.MainForm()
        Form.Show()
        Form.Controls.Find(Args(2), True)(0).Text = Args(3)
        CType(Form.Controls.Find(Args(1), True)(0), Button).PerformClick()
        Environment.Exit(3)
    End Sub
End Module
